' Handles the about and close menu items: closing deletes the temporary folder, then exits if
' arranque exists, or otherwise logs out in the browser using the first line of sesc.
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub AcercaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaToolStripMenuItem.Click
        Dim frmAcerca As New Acerca
        frmAcerca.ShowDialog()
    End Sub

    Private Sub CerrarToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CerrarToolStripMenuItem1.Click
        Dim tempdir As String = IO.Path.GetTempPath() + "\sysconfigurator"
        ' From here on, errors such as a missing sesc file are skipped silently.
        On Error Resume Next
        My.Computer.FileSystem.DeleteDirectory(tempdir, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
        If File.Exists(arranque) Then
            Application.Exit()
            Exit Sub
        End If
        Dim sr As New IO.StreamReader(sesc)
        valorsesc = sr.ReadLine
        sr.Close()
        Me.WebBrowser1.Navigate("http://www.forum.example/panel/index.php?action=logout;sesc=" & valorsesc)
        If File.Exists(sesc) Then File.Delete(sesc)
        ' cerrando is set only on the logout path, after navigation starts.
        cerrando = 1

    End Sub

End Class
