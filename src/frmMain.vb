''' <summary>
''' Shows the about form modally from the menu, blocking this window until it closes.
''' </summary>
Public Class frmMain

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

End Class
