' Holds state shared by the other modules: the settings and status files, the datasets, the paths
' and a machine id. Init_Global_Data has to run before the rest. It makes sure the folder tree
' under the common application data folder exists, moves GlobalDataPath to the application folder,
' opens the settings and status files and reads the id. Load_LocalCopy and Notify_Status depend on
' what it sets. Folder failures are only logged, so startup carries on; only a settings-file error
' makes initialisation return False.
Imports System.IO
Imports System.Xml
Imports System.Security.Cryptography

Module GlobalData
    ''' <summary>
    ''' Read and written by Email and EmailOptions for the recipient list and the disable flag.
    ''' </summary>
    Public cfgSettings As ConfigFile
    ''' <summary>
    ''' Stays Nothing if opening the status file throws. Notify_Status then fails silently because
    ''' it swallows its exceptions.
    ''' </summary>
    Public cfgStatus As ConfigFile
    ''' <summary>
    ''' Holds the base folder during the folder checks and the application folder afterwards.
    ''' </summary>
    Public GlobalDataPath As String
    Public GlobalDataset As DataSet1
    Public LocalCopy As DataSet2
    Public BranchCode As Integer
    Public TerminalCode As Integer
    Public ApplicationUniqueId As String
    ''' <summary>
    ''' Created when the module is first used, so logging works before Init_Global_Data runs.
    ''' </summary>
    Public ActivityLog As New Activity_Log
    Public ExceptionLogPath As String

    Public Function Init_Global_Data() As Boolean

        'set to new explicitly

        GlobalDataset = New DataSet1
        ' For example, C:\ProgramData.
        GlobalDataPath = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)

        ' Check if the ces software folder exists or not
        Try
            ' Folders are checked parent first. Each check has two Try blocks so that a failing
            ' existence test or a failing create is logged, and the next folder is still tried.
            If Not Directory.Exists(GlobalDataPath & "\CES Software") Then
                ActivityLog.Write_Log("Global Data - Folder Check", "%ProgramData%\CES Software folder NOT FOUND")
                Try
                    Directory.CreateDirectory(GlobalDataPath & "\CES Software")
                    ActivityLog.Write_Log("Global Data - Folder Create", "%ProgramData%\CES Software folder CREATED")
                Catch ex11 As Exception
                    ActivityLog.Write_Log("Global Data - Folder Create - %ProgramData%\CES Software FAILED", ex11)
                End Try
            End If
        Catch ex12 As Exception
            ActivityLog.Write_Log("Global Data - Folder Check - %ProgramData%\CES Software FAILED", ex12)
        End Try

        ' Check if the minolin folder exists or not
        Try
            If Not Directory.Exists(GlobalDataPath & "\CES Software\MinoLin") Then
                ActivityLog.Write_Log("Global Data - Folder Check", "%ProgramData%\CES Software\MinoLin folder NOT FOUND")
                Try
                    Directory.CreateDirectory(GlobalDataPath & "\CES Software\MinoLin")
                    ActivityLog.Write_Log("Global Data - Folder Create", "%ProgramData%\CES Software\MinoLin folder CREATED")
                Catch ex11 As Exception
                    ActivityLog.Write_Log("Global Data - Folder Create - %ProgramData%\CES Software\MinoLin FAILED", ex11)
                End Try
            End If
        Catch ex12 As Exception
            ActivityLog.Write_Log("Global Data - Folder Check - %ProgramData%\CES Software\MinoLin FAILED", ex12)
        End Try

        ' Check if the failed folder exists or not
        Try
            If Not Directory.Exists(GlobalDataPath & "\CES Software\MinoLin\Failed") Then
                ActivityLog.Write_Log("Global Data - Folder Check", "%ProgramData%\CES Software\MinoLin\Failed folder NOT FOUND")
                Try
                    Directory.CreateDirectory(GlobalDataPath & "\CES Software\MinoLin\Failed")
                    ActivityLog.Write_Log("Global Data - Folder Create", "%ProgramData%\CES Software\MinoLin\Failed folder CREATED")
                Catch ex11 As Exception
                    ActivityLog.Write_Log("Global Data - Folder Create - %ProgramData%\CES Software\MinoLin\Failed FAILED", ex11)
                End Try
            End If
        Catch ex12 As Exception
            ActivityLog.Write_Log("Global Data - Folder Check - %ProgramData%\CES Software\MinoLin\Failed FAILED", ex12)
        End Try

        ' Check if the complete folder exists or not
        Try
            If Not Directory.Exists(GlobalDataPath & "\CES Software\MinoLin\Complete") Then
                ActivityLog.Write_Log("Global Data - Folder Check", "%ProgramData%\CES Software\MinoLin\Complete folder NOT FOUND")
                Try
                    Directory.CreateDirectory(GlobalDataPath & "\CES Software\MinoLin\Complete")
                    ActivityLog.Write_Log("Global Data - Folder Create", "%ProgramData%\CES Software\MinoLin\Complete folder CREATED")
                Catch ex11 As Exception
                    ActivityLog.Write_Log("Global Data - Folder Create - %ProgramData%\CES Software\MinoLin\Complete FAILED", ex11)
                End Try
            End If
        Catch ex12 As Exception
            ActivityLog.Write_Log("Global Data - Folder Check - %ProgramData%\CES Software\MinoLin\Complete FAILED", ex12)
        End Try

        ' Check if the logs folder exists or not
        Try
            If Not Directory.Exists(GlobalDataPath & "\CES Software\MinoLin\Logs") Then
                ActivityLog.Write_Log("Global Data - Folder Check", "%ProgramData%\CES Software\MinoLin\Logs folder NOT FOUND")
                Try
                    Directory.CreateDirectory(GlobalDataPath & "\CES Software\MinoLin\Logs")
                    ActivityLog.Write_Log("Global Data - Folder Create", "%ProgramData%\CES Software\MinoLin\Logs folder CREATED")
                Catch ex11 As Exception
                    ActivityLog.Write_Log("Global Data - Folder Create - %ProgramData%\CES Software\MinoLin\Logs FAILED", ex11)
                End Try
            End If
        Catch ex12 As Exception
            ActivityLog.Write_Log("Global Data - Folder Check - %ProgramData%\CES Software\MinoLin\Logs FAILED", ex12)
        End Try

        ' This must stay after the folder checks, because they build their paths from the base
        ' folder. From here on GlobalDataPath is the application folder, e.g. C:\ProgramData\CES
        ' Software\MinoLin, which the settings file and local store rely on.
        GlobalDataPath += "\CES Software\MinoLin"
        ' Lives in the application folder because GlobalDataPath has already been extended above.
        ExceptionLogPath = GlobalDataPath & "\Exception.log"

        'Initialise the config classes
        cfgSettings = New ConfigFile(GlobalDataPath & "\SettingsV3.xml", "Settings")

        ' A settings file problem is the only failure that stops initialisation.
        If cfgSettings.HasError Then
            ActivityLog.Write_Log("Settings File Error", "Application Terminated")
            Return False
        End If

        ' Runs only when C:\TOUCH already exists. It adds the BELTARIX\LIVEFEED folders beneath
        ' it, parent first.
        If Directory.Exists("C:\TOUCH") Then
            If Not Directory.Exists("C:\TOUCH\BELTARIX") Then Directory.CreateDirectory("C:\TOUCH\BELTARIX")
            If Not Directory.Exists("C:\TOUCH\BELTARIX\LIVEFEED") Then Directory.CreateDirectory("C:\TOUCH\BELTARIX\LIVEFEED")
        End If

        Try
            ' Any exception here is ignored and leaves cfgStatus unset.
            cfgStatus = New ConfigFile("C:\Touch\Data\InnoStatus.xml", "Status")
        Catch ex As Exception
        End Try

        Dim uniqueId As New SystemMetrics.UniqueIdMAC
        ApplicationUniqueId = uniqueId.Value

        Return True
    End Function

    ''' <summary>
    ''' A missing store is not an error: LocalCopy becomes an empty DataSet2 and the function
    ''' returns True. An unreadable store is renamed to LocalDataStore_yyyy-MM-dd-HH-mm-ss.xml, the
    ''' renaming is reported by email, and the function returns False. The next start then finds no
    ''' store and begins empty.
    ''' </summary>
    Public Function Load_LocalCopy() As Boolean
        If Not File.Exists(GlobalDataPath & "\LocalDataStore.xml") Then
            LocalCopy = New DataSet2
            Return True
        Else
            Try
                LocalCopy = New DataSet2
                LocalCopy.ReadXml(GlobalDataPath & "\LocalDataStore.xml")
                Return True
            Catch ex As Exception
                Dim filename As String
                Log.Write_Log("Failed to load local data: " & ex.Message)
                filename = GlobalDataPath & "\LocalDataStore_" & Format(Date.Now, "yyyy-MM-dd-HH-mm-ss") & ".xml"
                Rename(GlobalDataPath & "\LocalDataStore.xml", filename)
                Send_Email_Load_Error(ex.Message, filename)
            End Try
        End If
        Return False
    End Function

    ''' <summary>
    ''' Mode selects the section and key that receive value. An unrecognised Mode writes nothing,
    ''' but LASTUPDATE is still stamped and the file saved. Every exception, including one from an
    ''' unset cfgStatus, is swallowed.
    ''' </summary>
    Public Sub Notify_Status(ByVal Mode As String, ByVal value As Boolean)
        Try
            Select Case Mode
                Case "SQL"
                    cfgStatus.Write_Config_Value("SQL", "CONNECTION", value)
                Case "SALES"
                    cfgStatus.Write_Config_Value("FOXPRO", "SALES", value)
                Case "DATA"
                    cfgStatus.Write_Config_Value("FOXPRO", "DATA", value)
                Case "STATUS"
                    cfgStatus.Write_Config_Value("TRAYAPP", "CONFIGURED", value)
                Case "ACTIVE"
                    cfgStatus.Write_Config_Value("TRAYAPP", "ACTIVE", value)
                Case "TERMINAL"
                    cfgStatus.Write_Config_Value("TRAYAPP", "TERMINAL", value)
                Case "LINKAGE"
                    cfgStatus.Write_Config_Value("TRAYAPP", "LINKAGE", value)
                Case "LINKAGES"
                    cfgStatus.Write_Config_Value("TRAYAPP", "LINKAGES", value)
            End Select

            cfgStatus.Write_Config_Value("TRAYAPP", "LASTUPDATE", CStr(Date.Now))
            cfgStatus.Save_Config_File()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as Mode "STATUS": it sets only TRAYAPP/CONFIGURED, then stamps and saves.
    ''' </summary>
    Public Sub Notify_Status(ByVal value As Boolean)
        Try
            cfgStatus.Write_Config_Value("TRAYAPP", "CONFIGURED", value)
            cfgStatus.Write_Config_Value("TRAYAPP", "LASTUPDATE", CStr(Date.Now))
            cfgStatus.Save_Config_File()
        Catch ex As Exception
        End Try
    End Sub

End Module
