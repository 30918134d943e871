Public Class Form2

    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripMenuItem.Click
        Dim open As New OpenFileDialog
        Dim initialpath As String = open.InitialDirectory

        ' Only an .html file chosen with OK loads a page; cancelling or closing the dialog falls
        ' through to the message below.
        If open.ShowDialog = Windows.Forms.DialogResult.OK Then
            If IO.Path.GetExtension(open.FileName).ToLower() = ".html" Then
                WebBrowser1.Navigate(initialpath + open.FileName)
            End If
        Else
            MsgBox("Sie müssen eine *.html Datei öffnen um diese *.html Datei zu testen.")
        End If
        open.Dispose()


    End Sub

    Private Sub SchließenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchließenToolStripMenuItem.Click
        Close()
    End Sub
End Class
