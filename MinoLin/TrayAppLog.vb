' Collects machine details through WMI and reports them, with site, till and version data, to the
' tray-app log web service. Update_TrayApp_Log first asks the service whether this machine's
' ApplicationUniqueId is known, then gathers each value with its own fallback, and finally sends
' one LogUpdate call. When the machine is already known, the priority and on-stop values returned
' by the service are written to the coded config and saved before the update is sent. All progress
' messages are written only when Logging/TrayApplog is 1.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Management

Module TrayAppLog

    ''' <summary>
    ''' Plain holder serialized by Newtonsoft.Json, so each property name becomes a JSON key and any
    ''' unset property is written as null.
    ''' </summary>
    Public Class WMIObject
        Private m_MachineID As String
        Private m_MachineMake As String
        Private m_MachineModel As String
        Private m_SystemType As String
        Private m_HostName As String
        Private m_LogonUserName As String

        Public Property MachineID() As String
            Get
                Return m_MachineID
            End Get
            Set(ByVal value As String)
                m_MachineID = value
            End Set
        End Property

        Public Property MachineMake() As String
            Get
                Return m_MachineMake
            End Get
            Set(ByVal value As String)
                m_MachineMake = value
            End Set
        End Property

        Public Property MachineModel() As String
            Get
                Return m_MachineModel
            End Get
            Set(ByVal value As String)
                m_MachineModel = value
            End Set
        End Property

        Public Property SystemType() As String
            Get
                Return m_SystemType
            End Get
            Set(ByVal value As String)
                m_SystemType = value
            End Set
        End Property

        Public Property HostName() As String
            Get
                Return m_HostName
            End Get
            Set(ByVal value As String)
                m_HostName = value
            End Set
        End Property

        Public Property LogonUserName() As String
            Get
                Return m_LogonUserName
            End Get
            Set(ByVal value As String)
                m_LogonUserName = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Returns the JSON of a WMIObject filled from Win32_ComputerSystem. Exceptions are not caught
    ''' here; Update_TrayApp_Log catches them and sends an empty object instead.
    ''' </summary>
    Public Function getWMIInfo() As String

        Dim MSData As New WMIObject
        Dim MClass As New ManagementClass("Win32_ComputerSystem")
        Dim retVal As String
        MSData.MachineID = GlobalData.ApplicationUniqueId
        Dim moc As ManagementObjectCollection = MClass.GetInstances()
        ' With no instances, only MachineID is set and the other five keys serialize as null.
        If moc.Count <> 0 Then
            For Each mo As ManagementObject In _
              MClass.GetInstances()
                ' If several instances were returned, each pass overwrites these values, so the
                ' last instance wins. A property with no value makes ToString throw, which reaches
                ' the caller's Catch.
                MSData.MachineMake = mo("Manufacturer").ToString
                MSData.MachineModel = mo("Model").ToString
                MSData.SystemType = mo("SystemType").ToString
                MSData.HostName = mo("DNSHostName").ToString
                MSData.LogonUserName = mo("UserName").ToString
            Next
        End If
        retVal = Newtonsoft.Json.JsonConvert.SerializeObject(MSData)
        Return retVal
    End Function

    ''' <summary>
    ''' Any failure, including an unreachable service, is caught by the outer Try and only logged,
    ''' so callers never see an exception.
    ''' </summary>
    Public Sub Update_TrayApp_Log()
        ' The logging flag is read again before every message rather than once, so each message
        ' depends on the config value at that moment.
        If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
            Log.Write_Log("Tray App Log Update Starting")
        End If

        Try
            Dim newservice As New MinoLin.TrayAppLogService.TrayAppLogService
            Dim matchCheck As MinoLin.TrayAppLogService.MachineCheckResponce
            Dim logUpdate As MinoLin.TrayAppLogService.LogUpdateResponce

            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("  Checking Machine ID")
            End If

            ' Must run before the branch at the end, which chooses between the new-entry and
            ' existing-entry paths using matchCheck.Result.
            matchCheck = newservice.MachineCheck(GlobalData.ApplicationUniqueId)

            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("  Assembling log data")
            End If
            Dim mSiteName As String = GlobalData.cfgSettings.Read_Config_Value("Beltarix/Address", "localhost\garbevan")
            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("  Creating Till Info")
            End If

            ' Kept when Touch/TillId is empty or not a GUID (New Guid throws), or when
            ' Get_Till_Info fails; the exception is discarded so the update still goes ahead.
            Dim mTillCode As String = "Undefined Till Id"
            Try
                mTillCode = Beltarix.Get_Till_Info(New Guid(GlobalData.cfgSettings.Read_Config_Value("Touch/TillId", "")))
            Catch ex As Exception

            End Try

            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("  Creating MS Info data")
            End If

            ' On failure the fallback is the JSON of a new WMIObject, so the service always
            ' receives an object with the same six keys, all null.
            Dim mMSInfo As String = ""
            Try
                mMSInfo = getWMIInfo()
            Catch ex As Exception
                If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                    Log.Write_Log("  Failed to obtain MSInfo")
                End If
                If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                    Log.Write_Log("  Error: " & ex.Message)
                End If
                Dim JSONData As New WMIObject
                mMSInfo = Newtonsoft.Json.JsonConvert.SerializeObject(JSONData)
            End Try


            ' Read before the branch and used only on the new-entry path. A non-numeric stored
            ' priority makes CInt throw, which skips the whole update through the outer Catch.
            Dim priority As Integer = CInt(GlobalData.cfgSettings.Read_Coded_Value("UPDATES/PRIORITY", "1"))
            Dim osManagement As Boolean = CBool(GlobalData.cfgSettings.Read_Coded_Value("STATUS/ONSTOP", "False"))
            Dim mVersionNo As String = String.Format("{0}.{1}.{2}.{3}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.MinorRevision)

            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("  Performing Log Update")
            End If

            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("Machine ID: " & GlobalData.ApplicationUniqueId)
            End If
            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("Site Name: " & mSiteName)
            End If
            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("Till Code:" & mTillCode)
            End If
            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("Version No.:" & mVersionNo)
            End If
            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("MSInfo: " & mMSInfo)
            End If
            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("Priority: " & priority.ToString)
            End If
            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("OS: " & osManagement.ToString)
            End If

            ' Result 1 means the service has no entry for this machine, so the locally stored
            ' priority and on-stop values are sent unchanged.
            If matchCheck.Result = 1 Then
                'No previous entry found

                If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                    Log.Write_Log("No previous entry found")
                End If

                logUpdate = newservice.LogUpdate(GlobalData.ApplicationUniqueId, mSiteName, mTillCode, mVersionNo, mMSInfo, priority, osManagement)
                ' A negative Result is treated as failure and its Message is logged; zero or
                ' positive counts as success. Neither outcome changes any stored state.
                If logUpdate.Result < 0 Then
                    If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                        Log.Write_Log("Tray App Log Update Failure")
                    End If

                    If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                        Log.Write_Log("Message: " & logUpdate.Message)
                    End If

                Else
                    If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                        Log.Write_Log("Tray App Log Update Success")
                    End If

                End If
            Else

                'Previous entry found
                If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                    Log.Write_Log("Storing log control values")
                End If

                ' The service's values replace the local ones and are saved to the config file
                ' before the update call. Because of this, they persist even if the following
                ' LogUpdate fails.
                GlobalData.cfgSettings.Write_Coded_Value("UPDATES", "PRIORITY", CStr(matchCheck.Priority))
                GlobalData.cfgSettings.Write_Coded_Value("STATUS", "ONSTOP", CStr(matchCheck.OnStop))
                GlobalData.cfgSettings.Save_Config_File()

                If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                    Log.Write_Log("Updating previous entry")
                End If

                ' Site address, priority and on-stop are read from config again here rather than
                ' taken from the earlier variables, so the priority and on-stop written just above
                ' are what is sent.
                logUpdate = newservice.LogUpdate( _
                        GlobalData.ApplicationUniqueId, _
                        GlobalData.cfgSettings.Read_Config_Value("Beltarix/Address", "localhost\garbevan"), _
                        mTillCode, _
                        mVersionNo, _
                        mMSInfo, _
                        CInt(GlobalData.cfgSettings.Read_Coded_Value("UPDATES/PRIORITY", "1")), _
                        CBool(GlobalData.cfgSettings.Read_Coded_Value("STATUS/ONSTOP", "False")))


                If logUpdate.Result < 0 Then
                    If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                        Log.Write_Log("Tray App Log Update Failure")
                    End If

                    If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                        Log.Write_Log("Message: " & logUpdate.Message)
                    End If

                Else
                    If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                        Log.Write_Log("Tray App Log Update Success")
                    End If
                End If

            End If

        Catch ex As Exception
            ' Reached for any exception outside the inner Try blocks, such as the MachineCheck or
            ' LogUpdate call failing or a CInt or CBool conversion error.
            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("Tray App Log Update Failure (Exception)")
            End If

            If GlobalData.cfgSettings.Read_Config_Value("Logging/TrayApplog", 0) = 1 Then
                Log.Write_Log("Message: " & ex.Message)
            End If
        End Try

    End Sub


End Module
