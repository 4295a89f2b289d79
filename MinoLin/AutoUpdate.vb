Imports System.Windows.Forms
Imports System.Diagnostics
Imports System.IO
Module AutoUpdate

    ' Variables used to manage the auto-update process
    Public bUpdateWaiting As Boolean
    Public nPriority As Integer
    Public strVersion As String
    Public strDate As String
    Public strFilename As String
    Public strNotes As String

    ' Variables used to manage the global minor-update process
    Public bAutoUpdateWaiting As Boolean
    Public nAutoPriority As Integer
    Public strAutoVersion As String
    Public strAutoDate As String
    Public strAutoFilename As String
    Public strAutoNotes As String

    ' Variables used to handle "all" updates
    Public bGlobalUpdateWaiting As Boolean
    Public nGlobalPriority As Integer
    Public strGlobalVersion As String
    Public strGlobalDate As String
    Public strGlobalFilename As String
    Public strGlobalNotes As String

    ' Determines if an update is available and booted by user
    Public Function Update_Waiting() As Boolean

        Dim UpgradeSvc As UpgradeService.InnoUpgradeService
        Dim Current_Version, Requested_Version As Int64
        Dim A_Version As String

        bUpdateWaiting = False

        UpgradeSvc = New UpgradeService.InnoUpgradeService

        ' Load in the version of software currently available for download
        A_Version = UpgradeSvc.UpgradeCheck("TrayApp", cfgSettings.Read_Coded_Value("UPDATES/PRIORITY", 1))

        If (A_Version <> "|0|||||") Then
            ' Break into components
            Dim Components() As String = A_Version.Split("|")
            If (Components.Length = 6) Then
                ' Load into the update variables
                nPriority = Val(Components(1))
                strVersion = Components(2)
                strDate = Components(3)
                strFilename = Components(4)
                strNotes = Components(5)

                ' Get the version of this instance of software
                A_Version = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.MinorRevision

                ' Evaluate version numbers
                Current_Version = Decode_Version(A_Version)
                Requested_Version = Decode_Version(strVersion)

                ' Evaluate the version numbers
                If (Requested_Version > Current_Version) Then
                    bUpdateWaiting = True
                End If
            End If
        End If

        Return bUpdateWaiting

    End Function

    ' Function used to evaluate if an update is available to be done automatically
    ' To make this a little less humanly possible to be conflicted, the upgrade uses two steo to evaluate the update
    Public Function Auto_Update_Waiting() As Boolean

        Dim UpgradeSvc As UpgradeService.InnoUpgradeService
        Dim Current_Version, Requested_Version As Int64
        Dim A_Version As String
        Dim AutoSW_Available As String
        Dim nMinorRev As Integer

        bAutoUpdateWaiting = False

        ' Load in the configured update priority
        AutoSW_Available = cfgSettings.Read_Coded_Value("UPDATES/PRIORITY", 1)

        ' Map the configured priority onto the highest level of its group of ten
        Select Case AutoSW_Available
            Case 1, 2, 3, 4, 5, 6, 7, 8, 9
                nMinorRev = 9
            Case 11, 12, 13, 14, 15, 16, 17, 18, 19
                nMinorRev = 19
            Case 21, 22, 23, 24, 25, 26, 27, 28, 29
                nMinorRev = 29
            Case 31, 32, 33, 34, 35, 36, 37, 38, 39
                nMinorRev = 39
            Case 41, 42, 43, 44, 45, 46, 47, 48, 49
                nMinorRev = 49
            Case 51, 52, 53, 54, 55, 56, 57, 58, 59
                nMinorRev = 59
            Case 61, 62, 63, 64, 65, 66, 67, 68, 69
                nMinorRev = 69
            Case 71, 72, 73, 74, 75, 76, 77, 78, 79
                nMinorRev = 79
            Case 81, 82, 83, 84, 85, 86, 87, 88, 89
                nMinorRev = 89
            Case 91, 92, 93, 94, 95, 96, 97, 98, 99
                nMinorRev = 99
        End Select

        UpgradeSvc = New UpgradeService.InnoUpgradeService

        ' Load in the version of software currently available for download
        A_Version = UpgradeSvc.UpgradeCheck("TrayApp", nMinorRev)
        If (A_Version <> "|0|||||") Then
            ' Break into components
            Dim Components() As String = A_Version.Split("|")
            If (Components.Length = 6) Then
                nAutoPriority = Val(Components(1))
                strAutoVersion = Components(2)
                strAutoDate = Components(3)
                strAutoFilename = Components(4)
                strAutoNotes = Components(5)

                ' Get the version of this instance of software
                A_Version = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.MinorRevision

                ' Evaluate version numbers
                Current_Version = Decode_Version(A_Version)
                Requested_Version = Decode_Version(strAutoVersion)

                ' Evaluate the version numbers
                If (Requested_Version > Current_Version) Then
                    bAutoUpdateWaiting = True
                    Return True
                End If

            End If
        End If

        ' Also check to see if there is a Global Update
        A_Version = UpgradeSvc.UpgradeCheck("TrayApp", 999)
        If (A_Version <> "|0|||||") Then
            ' Break into components
            Dim Components() As String = A_Version.Split("|")
            If (Components.Length = 6) Then
                nAutoPriority = Val(Components(1))
                strAutoVersion = Components(2)
                strAutoDate = Components(3)
                strAutoFilename = Components(4)
                strAutoNotes = Components(5)

                ' Get the version of this instance of software
                A_Version = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.MinorRevision

                ' Evaluate version numbers
                Current_Version = Decode_Version(A_Version)
                Requested_Version = Decode_Version(strAutoVersion)

                ' Evaluate the version numbers
                If (Requested_Version > Current_Version) Then
                    bAutoUpdateWaiting = True
                    Return True
                End If

            End If
        End If

        Return False

    End Function

    Public Function Global_Update_Waiting() As Boolean

        Dim UpgradeSvc As UpgradeService.InnoUpgradeService
        Dim Current_Version, Requested_Version As Int64
        Dim A_Version As String

        bGlobalUpdateWaiting = False

        UpgradeSvc = New UpgradeService.InnoUpgradeService

        ' Also check to see if there is a Global Update
        A_Version = UpgradeSvc.UpgradeCheck("TrayApp", 999)
        If (A_Version <> "|0|||||") Then
            ' Break into components
            Dim Components() As String = A_Version.Split("|")
            If (Components.Length = 6) Then
                nGlobalPriority = Val(Components(1))
                strGlobalVersion = Components(2)
                strGlobalDate = Components(3)
                strGlobalFilename = Components(4)
                strGlobalNotes = Components(5)

                ' Get the version of this instance of software
                A_Version = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.MinorRevision

                ' Evaluate version numbers
                Current_Version = Decode_Version(A_Version)
                Requested_Version = Decode_Version(strGlobalVersion)

                ' Evaluate the version numbers
                If (Requested_Version > Current_Version) Then
                    bGlobalUpdateWaiting = True
                    Return True
                End If

            End If
        End If

        Return False

    End Function

    ' Function used to process a new upgrade
    Public Function Apply_Update() As Boolean

        Dim nOffset As Integer
        Dim strName As String

        ' Get the filename of the upgrade application
        nOffset = strFilename.LastIndexOf("\")
        strName = Mid(strFilename, nOffset + 2, Len(strFilename) - nOffset)

        Try

            ' Copy the file from the location to the target path
            If Get_File(strFilename, Application.StartupPath & "\" & strName) = False Then
                Return False
            End If

            ' Shutdown the Tray Application
            Terminate_Process("InnoTrayMonitor")

            ' close the log file
            Log.Close_Log()

            ' Launch the setup file
            Process.Start(Application.StartupPath & "\" & strName)
            Return True

        Catch ex As Exception
            Log_Update_Failure(ex)

        End Try

        Return False

    End Function

    ' Function used to process a new upgrade
    Public Function Apply_AutoUpdate() As Boolean

        Dim nOffset As Integer
        Dim strName As String

        ' Get the filename of the upgrade application
        nOffset = strAutoFilename.LastIndexOf("\")
        strName = Mid(strAutoFilename, nOffset + 2, Len(strAutoFilename) - nOffset)

        Try

            ' Copy the file from the location to the target path
            If Get_File(strAutoFilename, Application.StartupPath & "\" & strName) = False Then
                Return False
            End If

            ' Shutdown the Tray Application
            Terminate_Process("InnoTrayMonitor")

            ' close the log file
            Log.Close_Log()

            ' Launch the setup file
            Process.Start(Application.StartupPath & "\" & strName, "/AUTO")

            ' Terminate if not already done
            Application.Exit()

            Return True

        Catch ex As Exception
            Log_Update_Failure(ex)

        End Try

        Return False

    End Function

    Public Function Apply_GlobalUpdate() As Boolean

        Dim nOffset As Integer
        Dim strName As String

        ' Get the filename of the upgrade application
        nOffset = strGlobalFilename.LastIndexOf("\")
        strName = Mid(strGlobalFilename, nOffset + 2, Len(strGlobalFilename) - nOffset)

        Try

            ' Copy the file from the location to the target path
            If Get_File(strGlobalFilename, Application.StartupPath & "\" & strName) = False Then
                Return False
            End If

            ' Shutdown the Tray Application
            Terminate_Process("InnoTrayMonitor")

            ' close the log file
            Log.Close_Log()

            ' Launch the setup file
            Process.Start(Application.StartupPath & "\" & strName, "/AUTO")

            ' Terminate if not already done
            Application.Exit()

            Return True

        Catch ex As Exception
            Log_Update_Failure(ex)

        End Try

        Return False

    End Function

    ' The log may already be closed for the setup, so it is opened again to record why.
    Private Sub Log_Update_Failure(ByVal ex As Exception)

        Log.Close_Log()
        Log.Open_Log()
        Log.Write_Log("Failed to apply update: " & ex.Message)

    End Sub

    ' Converts version number into an integer for comparison
    Private Function Decode_Version(ByVal source As String) As Int64

        Dim n As Integer
        Dim Multiplier As Int64
        Dim Result As Int64

        Multiplier = 1
        Result = 0

        Dim Components() As String = source.Split(".")

        ' Evaluate each part of the version number, right to left
        For n = Components.Length - 1 To 0 Step -1
            Result = Result + (Val(Components(n)) * Multiplier)
            ' For some reason, each + or - section of a version is limited to 99999 max, and 100 for the
            ' first two sections (left side)
            If (n = 3 Or n = 2) Then
                Multiplier = Multiplier * 100000
            Else
                Multiplier = Multiplier * 100
            End If
        Next

        Return Result
    End Function

    ' Copy a file from a file location to the local computer
    Public Function Get_File(ByVal SourceFilename As String, ByVal DestinationFilename As String)

        Dim ChunkSize As Integer
        Dim FileSys As FileStream = Nothing

        Try
            Dim InnoSvc As New UpgradeService.InnoUpgradeService

            ' Get the length of the file
            ChunkSize = InnoSvc.GetUpdateLength(SourceFilename)

            ' Create array for file of this length
            Dim fileData(ChunkSize) As [Byte]

            ' Load the file from the Web Server
            fileData = InnoSvc.GetUpdateFile(SourceFilename)

            ' Load the file to the select directory in the location
            FileSys = New IO.FileStream(DestinationFilename, IO.FileMode.Create)

            ' Write the array to memory
            FileSys.Write(fileData, 0, fileData.Length)

            ' Close memory
            FileSys.Close()

        Catch ex As Exception
            Return False

        Finally
            If FileSys IsNot Nothing Then FileSys.Close()
        End Try

        Return True

    End Function

End Module
