' Declares a Windows Forms window with its labels, group boxes, check boxes, combo boxes and a
' button, and builds path strings for scratch files in the user's temporary folder.
Imports System.IO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Radares31
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls are declared WithEvents so that handler methods can attach to their events with
    ''' Handles clauses; each field stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckBox13n As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8n As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6n As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox0 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

    ''' <summary>
    ''' Path.GetTempPath ends with a directory separator, so plain concatenation names a file
    ''' directly inside the temp folder; both of these fields are Public so other forms can read
    ''' them.
    ''' </summary>
    Public LangSPPC As String = Path.GetTempPath & "LangSPPC.tmp"
    ''' <summary>
    ''' CStr(5) gives the string "5", so Idioma holds text rather than a number.
    ''' </summary>
    Public Idioma As String = CStr(5)

    Dim variable As String = "0"
    Dim Linea As String
    ''' <summary>
    ''' These paths sit in a sysconfigurator subfolder of the temp directory; they are only strings,
    ''' and nothing here creates the folder or files.
    ''' </summary>
    Dim rusystxt As String = Path.GetTempPath & "sysconfigurator\sys.tmp"
    Dim rutrabajo1 As String = Path.GetTempPath & "sysconfigurator\interc.tmp"
    Dim rutrabajo2 As String = Path.GetTempPath & "sysconfigurator\speedcam.tmp"
    Dim Posicion As Integer
    Dim puntoycoma As String
    Dim rutatmp As String
    Dim rutrabajo As String
    Dim Posicion1 As Integer
    Dim Posicion2 As Integer


    ''' <summary>
    ''' Field initializers run before this body, so the temp paths already exist as strings when
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form releases its handle even if disposing the
        ' components throws.
        Try
            ' Components are released only on an explicit Dispose call, and the check skips a
            ' container that was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
