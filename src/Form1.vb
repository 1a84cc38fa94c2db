' Declares the designer-managed half of a Windows Forms window. It holds the controls as
' WithEvents fields so that Handles clauses elsewhere in the partial class can attach to their
' events. It also builds several file paths under the user's temp folder, which are computed once
' per instance when the fields are initialized, before the constructor body runs. Disposal
' releases the designer's component container and then the base form.
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields stay Nothing until InitializeComponent assigns them, so any handler or
    ''' code touching a control must run after construction.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AcercaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuevoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbrirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CerrarToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents AyudaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents btnBrowseFolders As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents IdiomaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspañolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrançaiseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CómoUsarSysConfiguratorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntroducciónSobreElSystxtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents CrearLicenciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents WebBrowser3 As System.Windows.Forms.WebBrowser
    Friend WithEvents DesconectarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public archivo As String
    ''' <summary>
    ''' Built by plain concatenation of the temp path, a backslash and a folder name; nothing here
    ''' creates the folder.
    ''' </summary>
    Dim rutrabajo As String = System.IO.Path.GetTempPath & "\" & "sysconfigurator"
    Dim myStream As Stream = Nothing
    ''' <summary>
    ''' Public so that other code holding this form can read the same temp file path.
    ''' </summary>
    Public LangSPPC As String = System.IO.Path.GetTempPath + "LangSPPC.tmp"
    ''' <summary>
    ''' A String initialised from an Integer literal, so VB's implicit conversion stores the text
    ''' "5"; comparisons against it work on strings.
    ''' </summary>
    Public Idioma As String = 5
    Dim sesc As String = System.IO.Path.GetTempPath + "sesc.tmp"
    ''' <summary>
    ''' arranque and architmp differ by one character in their file names, so check which one a
    ''' change is meant to touch.
    ''' </summary>
    Dim arranque As String = System.IO.Path.GetTempPath + "hx2skf9jh.tmp"
    Dim architmp As String = System.IO.Path.GetTempPath + "hx2zkf9jh.tmp"
    ''' <summary>
    ''' Like Idioma, this String holds the converted text "0" rather than a number.
    ''' </summary>
    Dim cerrando As String = 0
    Dim valorsesc As String

    ''' <summary>
    ''' InitializeComponent must run first so that every control field is created and wired before
    ''' the form is shown.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, and managed components
            ' must not be touched, so only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
