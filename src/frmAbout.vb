Public Class frmAbout
    Public FirstGradientColor As Color = Color.Black
    Public SecondGradientColor As Color = Color.Maroon

    Private Sub PanelHead_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelHead.Paint
        ' An angle of 1.0 degree gives a nearly left-to-right blend. The colors are read on every
        ' paint.
        Dim blend As New System.Drawing.Drawing2D.LinearGradientBrush(New Drawing.Rectangle(0, 0, PanelHead.Width, PanelHead.Height), FirstGradientColor, SecondGradientColor, 1.0F, False)
        e.Graphics.FillRectangle(blend, New Rectangle(1, 0, PanelHead.Width - 1, PanelHead.Height - 1))
        blend.Dispose()
    End Sub

    Private Sub LinkURL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkURL.LinkClicked

        ' If the browser fails to launch, the error is ignored and the dialog stays open.
        Try
            System.Diagnostics.Process.Start("http://www.scannervendor.example")
        Catch ex As Exception

        End Try


    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The form has no control box, so this button is the only way to close the dialog.
        ' Closing before disposing lets Mono enable the windows that ShowDialog disabled.
        Me.Close()
        Me.Dispose()
    End Sub

End Class
