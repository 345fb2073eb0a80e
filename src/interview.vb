''' <summary>
''' Next shows testPorts and closes this window; Exit stops the entire application at once through
''' End.
''' </summary>
Public Class interview

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        testPorts.Show()
        Me.Close()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub
End Class
