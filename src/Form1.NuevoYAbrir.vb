' Handles the File menu's New and Open commands. Both clear the temporary sysconfigurator folder
' under the system temp path, remove any file at rutrabajo, recreate the folder and show the
' editing buttons. New asks for confirmation in the saved language only when a project is already
' shown. Open copies the chosen sys.txt or system.ini into rutrabajo as sys2.tmp. It then writes a
' normalized copy to sys.tmp and deletes sys2.tmp. Option Compare Text makes the string
' comparisons in this file case-insensitive.
Option Compare Text

Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'RUTINA MENU ARCHIVO’’’’
    Private Sub NuevoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripMenuItem.Click
        Dim resp As DialogResult
        ' btnBrowseFolders being visible marks a project as loaded, so only then could unsaved
        ' changes be lost and need confirming.
        If btnBrowseFolders.Visible = True Then
            ' Idioma defaults to 5 (Spanish) and is replaced by the first line of the LangSPPC
            ' file when that file exists; 0 selects English and 1 French.
            Idioma = 5
            If File.Exists(LangSPPC) Then
                Dim srlang As New StreamReader(LangSPPC)
                Idioma = srlang.ReadLine()
                srlang.Close()
            End If
            If Idioma = 5 Then
                resp = MsgBox("¿Está seguro que quiere perder los cambios" & vbCrLf & "y comenzar un proyecto nuevo?", vbOKCancel, "Nuevo proyecto")
            End If
            If Idioma = 0 Then
                resp = MsgBox("Are you sure you want to lose the changes" & vbCrLf & "and start a new project?", vbOKCancel, "New Proyect")
            End If
            If Idioma = 1 Then
                resp = MsgBox("Êtes-vous sûr de vouloir perdre les modifications" & vbCrLf & "et démarrez un nouveau projet?", vbOKCancel, "Nouveau projet")
            End If
            ' For any Idioma other than 5, 0 or 1, no dialog is shown, resp keeps its default
            ' value rather than Cancel, and the reset goes ahead without asking.
            If resp = System.Windows.Forms.DialogResult.Cancel Then
                Return
            End If
        End If
        Try
            ' Errors from deleting the folder, such as it not existing yet, are swallowed so the
            ' folder can always be recreated below.
            Dim mirutatemp As String = IO.Path.GetTempPath() & "\sysconfigurator"
            My.Computer.FileSystem.DeleteDirectory(mirutatemp, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        Catch ex As Exception
        End Try
        If File.Exists(rutrabajo) Then File.Delete(rutrabajo)
        Directory.CreateDirectory(IO.Path.GetTempPath() & "\sysconfigurator")
        ' Button18 is not among the buttons made visible here.
        btnBrowseFolders.Visible = True
        Button1.Visible = True
        Button2.Visible = True
        Button3.Visible = True
        Button4.Visible = True
        Button5.Visible = True
        Button6.Visible = True
        Button7.Visible = True
        Button8.Visible = True
        Button9.Visible = True
        Button10.Visible = True
        Button11.Visible = True
        Button12.Visible = True
        Button13.Visible = True
        Button14.Visible = True
        Button15.Visible = True
        Button16.Visible = True
        Button17.Visible = True
        Button19.Visible = True
        Button20.Visible = True
    End Sub
    Private Sub AbrirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbrirToolStripMenuItem.Click
        Try
            ' Unlike New, Open clears the temporary folder before the dialog, with no
            ' confirmation, so cancelling the dialog still leaves an empty workspace.
            Dim mirutatemp As String = IO.Path.GetTempPath() & "\sysconfigurator"
            My.Computer.FileSystem.DeleteDirectory(mirutatemp, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        Catch ex As Exception
        End Try
        If File.Exists(rutrabajo) Then File.Delete(rutrabajo)
        Directory.CreateDirectory(IO.Path.GetTempPath() & "\sysconfigurator")

        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Dim SystemFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyComputer)
        If Idioma = 5 Then openFileDialog1.Filter = "Archivo sys.txt|sys.txt|Archivo system.ini|system.ini"
        If Idioma = 0 Then openFileDialog1.Filter = "File sys.txt|sys.txt|File system.ini|system.ini"
        If Idioma = 1 Then openFileDialog1.Filter = "Fichier sys.txt|sys.txt|Fichier system.ini|system.ini"
        ' FilterIndex is 1-based, so the sys.txt filter is the one preselected.
        openFileDialog1.FilterIndex = 1
        Dim UserResponse As DialogResult = openFileDialog1.ShowDialog()
        If UserResponse = System.Windows.Forms.DialogResult.OK Then
            myStream = openFileDialog1.OpenFile()

            If (myStream IsNot Nothing) Then
                btnBrowseFolders.Visible = True
                Button1.Visible = True
                Button2.Visible = True
                Button3.Visible = True
                Button4.Visible = True
                Button5.Visible = True
                Button6.Visible = True
                Button7.Visible = True
                Button8.Visible = True
                Button9.Visible = True
                Button10.Visible = True
                Button11.Visible = True
                Button12.Visible = True
                Button13.Visible = True
                Button14.Visible = True
                Button15.Visible = True
                Button16.Visible = True
                Button17.Visible = True
                Button19.Visible = True
                Button20.Visible = True

                Dim DidChange As String
                Dim ActLine As String
                Dim ElFichero As String = openFileDialog1.FileName
                ' Working on a copy leaves the user's chosen file untouched; sys2.tmp is only an
                ' intermediate and is removed after conversion.
                File.Copy(ElFichero, rutrabajo & "\sys2.tmp")
                ' Seldelio only seeds the previous-line comparison so that the first real line is
                ' never treated as a repeat.
                Dim PrevLine As String = "Seldelio"
                Dim fileReader As StreamReader
                fileReader = New StreamReader(rutrabajo & "\sys2.tmp")
                ' False makes sys.tmp overwrite any earlier output instead of appending to it.
                Dim objWriter As New System.IO.StreamWriter(rutrabajo & "\sys.tmp", False)
                ' Loop over each line in file
                DidChange = fileReader.ReadLine
                Do While Not DidChange Is Nothing
                    Dim fpos As Integer
                    Dim fpos1 As Integer
                    Dim fpos2 As Integer
                    Dim fpos3 As Integer
                    Dim fpos4 As Integer
                    ' Each InStr returns 0 when the marker is absent, so a line is kept only when
                    ' all five generator banner markers are missing from it.
                    fpos = InStr(DidChange, ";  ---------------------------------------------------------------------", CompareMethod.Text)
                    fpos1 = InStr(DidChange, ";  |  Creado con SysConfigurator", CompareMethod.Text)
                    fpos2 = InStr(DidChange, ";  |  Created with SysConfigurator", CompareMethod.Text)
                    fpos3 = InStr(DidChange, ";  |    Créé avec SysConfigurator", CompareMethod.Text)
                    fpos4 = InStr(DidChange, ";  |          www.obnorio.example  -  www.cyronia.example          |", CompareMethod.Text)
                    If fpos = 0 Then
                        If fpos1 = 0 Then
                            If fpos2 = 0 Then
                                If fpos3 = 0 Then
                                    If fpos4 = 0 Then
                                        ' Only one space is removed on each side of an equals
                                        ' sign. For example, "key = value" becomes "key=value",
                                        ' while "a  =  b" only becomes "a =b".
                                        DidChange = DidChange.Replace("= ", "=")
                                        DidChange = DidChange.Replace(" =", "=")
                                        ' A line identical to the one directly before it is
                                        ' dropped. Because Option Compare Text applies, "A=1"
                                        ' after "a=1" also counts as a repeat.
                                        If DidChange <> PrevLine Then
                                            objWriter.WriteLine(DidChange)
                                            objWriter.Flush()
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' PrevLine is updated even for skipped banner lines, so a kept line is
                    ' compared with whatever line came just before it in the source.
                    PrevLine = DidChange
                    ' ...read next line
                    DidChange = fileReader.ReadLine
                Loop
                ' Never forget to close your reader/writer
                fileReader.Close()
                objWriter.Close()
                ' sys2.tmp is deleted only after both the reader and writer are closed, since an
                ' open reader would still hold the file.
                If File.Exists(rutrabajo & "\sys2.tmp") Then My.Computer.FileSystem.DeleteFile(rutrabajo & "\sys2.tmp")
            End If
            ' myStream from OpenFile is only closed here and never read; the content is taken from
            ' the copied file instead.
            myStream.Close()
        End If
    End Sub
End Class
