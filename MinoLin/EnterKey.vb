''' <summary>
''' Moves focus, on Enter, to the next visible tab-stop control, in the order the controls were
''' registered, wrapping around the list.
''' </summary>
Public Class EnterKey
    Private m_ControlCollection As New Collection
    Public Sub Add_Control(ByRef source As Control)
        ' Controls are keyed by Name, so adding a second control with the same name throws.
        Me.m_ControlCollection.Add(source, source.Name)
    End Sub
    Public Sub Next_Control(ByVal source As Control)
        Dim ctrlCheck As Control
        Dim intCount As Integer
        Dim intLoop As Integer

        For intCount = 1 To m_ControlCollection.Count
            ctrlCheck = CType(m_ControlCollection(intCount), Control)
            If ctrlCheck.Name = source.Name Then Exit For
        Next intCount

        intLoop = intCount + 1
        If intLoop > m_ControlCollection.Count Then intLoop = 1
        ' Stops when the search comes back to the source; for example, with three controls and the
        ' source second, it checks the third, then the first.
        While intLoop <> intCount
            ctrlCheck = CType(m_ControlCollection(intLoop), Control)
            If ctrlCheck.Visible Then
                If ctrlCheck.TabStop Then
                    ctrlCheck.Focus()
                    Exit While
                End If
            End If
            intLoop += 1
            If intLoop > m_ControlCollection.Count Then intLoop = 1
        End While

    End Sub
End Class
