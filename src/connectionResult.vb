Public Class connectionResult

    Private Sub connectionResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        logging.compileResolutionSummary()
        txtSummary.Text = logging.resolutionSummary
        txtLog.Text = logging.SoftwareLog
    End Sub

    ''' <summary>
    ''' End stops the process at once, as Exit and Quit do on the other screens.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub
End Class
