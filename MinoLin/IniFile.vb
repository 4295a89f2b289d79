' Reads the MSMFOLDER= entry from C:\TOUCH\TOUCH.INI into MSMfolder, removes trailing backslashes
' and appends \LIVEFEED. A missing file or entry leaves just "\LIVEFEED".
Imports System.IO

Module IniFile
    Public MSMfolder As String = ""

    Public Sub Get_Msm_Folder()
        Dim line As String
        Dim reader As StreamReader

        MSMfolder = ""
        If File.Exists("C:\TOUCH\TOUCH.INI") Then
            reader = New StreamReader("C:\TOUCH\TOUCH.INI")
            While reader.Peek <> -1
                line = reader.ReadLine
                ' The match ignores case, needs text after "=", and the first matching line wins.
                If UCase(line).StartsWith("MSMFOLDER=") And UCase(Trim(line)) > "MSMFOLDER=" Then
                    ' Takes everything after the 10-character prefix. For example,
                    ' "MsmFolder=D:\Msm\\" gives "D:\Msm\\", which the loop below trims to
                    ' "D:\Msm" before "\LIVEFEED" is appended.
                    MSMfolder = Mid(line, 11, Len(line) - 10)
                    Exit While
                End If
            End While
            reader.Close()
        Else
            MSMfolder = ""
        End If

        While MSMfolder.EndsWith("\") And MSMfolder > ""
            MSMfolder = Mid(MSMfolder, 1, Len(MSMfolder) - 1)
        End While
        MSMfolder += "\LIVEFEED"

    End Sub

End Module
