' Creates the MinoLin folder tree under the common application data folder, with its Logs, Failed
' and Complete subfolders, then points GlobalDataPath at MinoLin.
Imports System.IO

Module GlobalData

    ''' <summary>
    ''' Nothing until Init_Global_Data runs. Afterwards it holds the MinoLin folder, without a
    ''' trailing backslash.
    ''' </summary>
    Public GlobalDataPath As String

    Public Sub Init_Global_Data()
        GlobalDataPath = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)

        ' Each level is checked and created parent first, so every later path has its parent in
        ' place.
        If Not Directory.Exists(GlobalDataPath & "\CES Software") Then
            Directory.CreateDirectory(GlobalDataPath & "\CES Software")
        End If

        If Not Directory.Exists(GlobalDataPath & "\CES Software\MinoLin") Then
            Directory.CreateDirectory(GlobalDataPath & "\CES Software\MinoLin")
        End If

        If Not Directory.Exists(GlobalDataPath & "\CES Software\MinoLin\Logs") Then
            Directory.CreateDirectory(GlobalDataPath & "\CES Software\MinoLin\Logs")
        End If

        If Not Directory.Exists(GlobalDataPath & "\CES Software\MinoLin\Failed") Then
            Directory.CreateDirectory(GlobalDataPath & "\CES Software\MinoLin\Failed")
        End If

        If Not Directory.Exists(GlobalDataPath & "\CES Software\MinoLin\Complete") Then
            Directory.CreateDirectory(GlobalDataPath & "\CES Software\MinoLin\Complete")
        End If

        ' The suffix is added only after all folders exist, because the checks above build on the
        ' bare common data folder; Form1 builds its Logs path from this result.
        GlobalDataPath = GlobalDataPath & "\CES Software\MinoLin"

    End Sub
End Module
