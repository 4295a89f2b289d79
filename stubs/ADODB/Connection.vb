' Stand-in for the ADODB COM interop assembly (ADODB.dll, Microsoft ActiveX Data Objects), which
' no package registry serves here. MinoLin names a single type from it, ADODB.Connection, for a
' field in Touch_Global.vb that nothing reads or writes, so this library holds only that type and
' gives it no members.
Public Class Connection
End Class
