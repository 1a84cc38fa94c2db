<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TMC
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TMC))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox10n = New System.Windows.Forms.CheckBox
        Me.CheckBox1n = New System.Windows.Forms.CheckBox
        Me.CheckBox8n = New System.Windows.Forms.CheckBox
        Me.CheckBox9n = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.CheckBox2n = New System.Windows.Forms.CheckBox
        Me.CheckBox3n = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox21n = New System.Windows.Forms.CheckBox
        Me.CheckBox20n = New System.Windows.Forms.CheckBox
        Me.CheckBox14n = New System.Windows.Forms.CheckBox
        Me.CheckBox17n = New System.Windows.Forms.CheckBox
        Me.CheckBox19n = New System.Windows.Forms.CheckBox
        Me.CheckBox15n = New System.Windows.Forms.CheckBox
        Me.CheckBox16n = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox10n)
        Me.GroupBox1.Controls.Add(Me.CheckBox1n)
        Me.GroupBox1.Controls.Add(Me.CheckBox8n)
        Me.GroupBox1.Controls.Add(Me.CheckBox9n)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.CheckBox2n)
        Me.GroupBox1.Controls.Add(Me.CheckBox3n)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBox7)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.ComboBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox10)
        Me.GroupBox1.Controls.Add(Me.CheckBox9)
        Me.GroupBox1.Controls.Add(Me.CheckBox8)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Red
        Me.GroupBox1.Location = New System.Drawing.Point(21, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(348, 410)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "iGO8"
        '
        'CheckBox10n
        '
        Me.CheckBox10n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10n.Location = New System.Drawing.Point(293, 208)
        Me.CheckBox10n.Name = "CheckBox10n"
        Me.CheckBox10n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox10n.TabIndex = 11
        Me.CheckBox10n.Text = "No"
        Me.CheckBox10n.UseVisualStyleBackColor = True
        '
        'CheckBox1n
        '
        Me.CheckBox1n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1n.Location = New System.Drawing.Point(293, 23)
        Me.CheckBox1n.Name = "CheckBox1n"
        Me.CheckBox1n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox1n.TabIndex = 1
        Me.CheckBox1n.Text = "No"
        Me.CheckBox1n.UseVisualStyleBackColor = True
        '
        'CheckBox8n
        '
        Me.CheckBox8n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8n.Location = New System.Drawing.Point(293, 134)
        Me.CheckBox8n.Name = "CheckBox8n"
        Me.CheckBox8n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox8n.TabIndex = 7
        Me.CheckBox8n.Text = "No"
        Me.CheckBox8n.UseVisualStyleBackColor = True
        '
        'CheckBox9n
        '
        Me.CheckBox9n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9n.Location = New System.Drawing.Point(293, 171)
        Me.CheckBox9n.Name = "CheckBox9n"
        Me.CheckBox9n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox9n.TabIndex = 9
        Me.CheckBox9n.Text = "No"
        Me.CheckBox9n.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(206, 35)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Utilizar todas las emisoras disponibles"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 21)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "No utilizar TMC"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(221, 21)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Mostrar estado TMC"
        '
        'CheckBox2n
        '
        Me.CheckBox2n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2n.Location = New System.Drawing.Point(293, 60)
        Me.CheckBox2n.Name = "CheckBox2n"
        Me.CheckBox2n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox2n.TabIndex = 3
        Me.CheckBox2n.Text = "No"
        Me.CheckBox2n.UseVisualStyleBackColor = True
        '
        'CheckBox3n
        '
        Me.CheckBox3n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3n.Location = New System.Drawing.Point(293, 97)
        Me.CheckBox3n.Name = "CheckBox3n"
        Me.CheckBox3n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox3n.TabIndex = 5
        Me.CheckBox3n.Text = "No"
        Me.CheckBox3n.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 21)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Iniciar TMC al arrancar"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(221, 21)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Anuncios TMC para toda la ruta prevista"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(206, 36)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Recálculo automático de ruta con TMC"
        '
        'ComboBox7
        '
        Me.ComboBox7.ForeColor = System.Drawing.Color.Red
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"100", "150", "200", "250", "300"})
        Me.ComboBox7.Location = New System.Drawing.Point(240, 290)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox7.TabIndex = 15
        Me.ComboBox7.Text = "200"
        '
        'CheckBox7
        '
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(13, 287)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(218, 35)
        Me.CheckBox7.TabIndex = 14
        Me.CheckBox7.Text = "Anchura de vías con mayores problemas de tráfico (%)"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'ComboBox6
        '
        Me.ComboBox6.ForeColor = System.Drawing.Color.Red
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox6.Location = New System.Drawing.Point(207, 250)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox6.TabIndex = 13
        Me.ComboBox6.Text = "6"
        '
        'CheckBox6
        '
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(13, 250)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(187, 21)
        Me.CheckBox6.TabIndex = 12
        Me.CheckBox6.Text = "Número de eventos TMC"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'ComboBox5
        '
        Me.ComboBox5.ForeColor = System.Drawing.Color.Red
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox5.Location = New System.Drawing.Point(270, 370)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox5.TabIndex = 19
        Me.ComboBox5.Text = "5"
        '
        'CheckBox5
        '
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(13, 367)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(252, 35)
        Me.CheckBox5.TabIndex = 18
        Me.CheckBox5.Text = "Intervalo para recalcular después del cambio de evento"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.ForeColor = System.Drawing.Color.Red
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox4.Location = New System.Drawing.Point(270, 330)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox4.TabIndex = 17
        Me.ComboBox4.Text = "5"
        '
        'CheckBox4
        '
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(13, 327)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(252, 35)
        Me.CheckBox4.TabIndex = 16
        Me.CheckBox4.Text = "Intervalo para recalcular después de recibir nuevos datos"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.Location = New System.Drawing.Point(240, 208)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(59, 21)
        Me.CheckBox10.TabIndex = 10
        Me.CheckBox10.Text = "Sí"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9.Location = New System.Drawing.Point(240, 171)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(59, 21)
        Me.CheckBox9.TabIndex = 8
        Me.CheckBox9.Text = "Sí"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8.Location = New System.Drawing.Point(240, 134)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(59, 21)
        Me.CheckBox8.TabIndex = 6
        Me.CheckBox8.Text = "Sí"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(240, 97)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(59, 21)
        Me.CheckBox3.TabIndex = 4
        Me.CheckBox3.Text = "Sí"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(240, 60)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(59, 21)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "Sí"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(240, 23)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(59, 21)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Sí"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Location = New System.Drawing.Point(140, 461)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 42
        Me.Button2.Text = "Aceptar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox13)
        Me.GroupBox2.Controls.Add(Me.ComboBox13)
        Me.GroupBox2.Controls.Add(Me.ComboBox12)
        Me.GroupBox2.Controls.Add(Me.CheckBox12)
        Me.GroupBox2.Controls.Add(Me.ComboBox11)
        Me.GroupBox2.Controls.Add(Me.CheckBox11)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Green
        Me.GroupBox2.Location = New System.Drawing.Point(395, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(348, 139)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "iGO8 y Primo"
        '
        'CheckBox13
        '
        Me.CheckBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.Location = New System.Drawing.Point(16, 100)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(119, 21)
        Me.CheckBox13.TabIndex = 24
        Me.CheckBox13.Text = "Receptor TMC"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'ComboBox13
        '
        Me.ComboBox13.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox13.ForeColor = System.Drawing.Color.Green
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"gns", "royaltek"})
        Me.ComboBox13.Location = New System.Drawing.Point(141, 100)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(187, 21)
        Me.ComboBox13.TabIndex = 25
        '
        'ComboBox12
        '
        Me.ComboBox12.ForeColor = System.Drawing.Color.Green
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.ComboBox12.Location = New System.Drawing.Point(213, 60)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox12.TabIndex = 23
        '
        'CheckBox12
        '
        Me.CheckBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12.Location = New System.Drawing.Point(16, 60)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(188, 21)
        Me.CheckBox12.TabIndex = 22
        Me.CheckBox12.Text = "Velocidad TMC (baudios)"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'ComboBox11
        '
        Me.ComboBox11.ForeColor = System.Drawing.Color.Green
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.ComboBox11.Location = New System.Drawing.Point(175, 20)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox11.TabIndex = 21
        '
        'CheckBox11
        '
        Me.CheckBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.Location = New System.Drawing.Point(16, 20)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(150, 21)
        Me.CheckBox11.TabIndex = 20
        Me.CheckBox11.Text = "Puerto TMC (Com)"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox17.Location = New System.Drawing.Point(240, 134)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(58, 21)
        Me.CheckBox17.TabIndex = 32
        Me.CheckBox17.Text = "Sí"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox21n)
        Me.GroupBox3.Controls.Add(Me.CheckBox20n)
        Me.GroupBox3.Controls.Add(Me.CheckBox14n)
        Me.GroupBox3.Controls.Add(Me.CheckBox17n)
        Me.GroupBox3.Controls.Add(Me.CheckBox19n)
        Me.GroupBox3.Controls.Add(Me.CheckBox15n)
        Me.GroupBox3.Controls.Add(Me.CheckBox16n)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.ComboBox18)
        Me.GroupBox3.Controls.Add(Me.CheckBox18)
        Me.GroupBox3.Controls.Add(Me.CheckBox21)
        Me.GroupBox3.Controls.Add(Me.CheckBox20)
        Me.GroupBox3.Controls.Add(Me.CheckBox19)
        Me.GroupBox3.Controls.Add(Me.CheckBox17)
        Me.GroupBox3.Controls.Add(Me.CheckBox16)
        Me.GroupBox3.Controls.Add(Me.CheckBox15)
        Me.GroupBox3.Controls.Add(Me.CheckBox14)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox3.Location = New System.Drawing.Point(395, 179)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(348, 322)
        Me.GroupBox3.TabIndex = 45
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Primo"
        '
        'CheckBox21n
        '
        Me.CheckBox21n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox21n.Location = New System.Drawing.Point(293, 245)
        Me.CheckBox21n.Name = "CheckBox21n"
        Me.CheckBox21n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox21n.TabIndex = 39
        Me.CheckBox21n.Text = "No"
        Me.CheckBox21n.UseVisualStyleBackColor = True
        '
        'CheckBox20n
        '
        Me.CheckBox20n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox20n.Location = New System.Drawing.Point(293, 208)
        Me.CheckBox20n.Name = "CheckBox20n"
        Me.CheckBox20n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox20n.TabIndex = 37
        Me.CheckBox20n.Text = "No"
        Me.CheckBox20n.UseVisualStyleBackColor = True
        '
        'CheckBox14n
        '
        Me.CheckBox14n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14n.Location = New System.Drawing.Point(293, 23)
        Me.CheckBox14n.Name = "CheckBox14n"
        Me.CheckBox14n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox14n.TabIndex = 27
        Me.CheckBox14n.Text = "No"
        Me.CheckBox14n.UseVisualStyleBackColor = True
        '
        'CheckBox17n
        '
        Me.CheckBox17n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox17n.Location = New System.Drawing.Point(293, 134)
        Me.CheckBox17n.Name = "CheckBox17n"
        Me.CheckBox17n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox17n.TabIndex = 33
        Me.CheckBox17n.Text = "No"
        Me.CheckBox17n.UseVisualStyleBackColor = True
        '
        'CheckBox19n
        '
        Me.CheckBox19n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox19n.Location = New System.Drawing.Point(293, 171)
        Me.CheckBox19n.Name = "CheckBox19n"
        Me.CheckBox19n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox19n.TabIndex = 35
        Me.CheckBox19n.Text = "No"
        Me.CheckBox19n.UseVisualStyleBackColor = True
        '
        'CheckBox15n
        '
        Me.CheckBox15n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox15n.Location = New System.Drawing.Point(293, 60)
        Me.CheckBox15n.Name = "CheckBox15n"
        Me.CheckBox15n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox15n.TabIndex = 29
        Me.CheckBox15n.Text = "No"
        Me.CheckBox15n.UseVisualStyleBackColor = True
        '
        'CheckBox16n
        '
        Me.CheckBox16n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox16n.Location = New System.Drawing.Point(293, 97)
        Me.CheckBox16n.Name = "CheckBox16n"
        Me.CheckBox16n.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox16n.TabIndex = 31
        Me.CheckBox16n.Text = "No"
        Me.CheckBox16n.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 245)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(208, 21)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "Ignorar SID"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(13, 208)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(208, 21)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "Sintonización automática"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 171)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(227, 21)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Búsqueda automática de la banda"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 134)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(208, 21)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Mostrar botón TMC"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(208, 21)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Mostrar lista completa de emisoras"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(208, 21)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Mostrar eventos flotantes"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(208, 21)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Mostrar iconos flotantes"
        '
        'ComboBox18
        '
        Me.ComboBox18.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboBox18.Location = New System.Drawing.Point(280, 282)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox18.TabIndex = 41
        Me.ComboBox18.Text = "100"
        '
        'CheckBox18
        '
        Me.CheckBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox18.Location = New System.Drawing.Point(13, 282)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(263, 21)
        Me.CheckBox18.TabIndex = 40
        Me.CheckBox18.Text = "Distancia (Km) a la emisora cercana"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox21.Location = New System.Drawing.Point(238, 245)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(58, 21)
        Me.CheckBox21.TabIndex = 38
        Me.CheckBox21.Text = "Sí"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox20.Location = New System.Drawing.Point(238, 208)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(58, 21)
        Me.CheckBox20.TabIndex = 36
        Me.CheckBox20.Text = "Sí"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox19.Location = New System.Drawing.Point(240, 171)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(58, 21)
        Me.CheckBox19.TabIndex = 34
        Me.CheckBox19.Text = "Sí"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox16.Location = New System.Drawing.Point(240, 97)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(58, 21)
        Me.CheckBox16.TabIndex = 30
        Me.CheckBox16.Text = "Sí"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox15.Location = New System.Drawing.Point(240, 60)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(58, 21)
        Me.CheckBox15.TabIndex = 28
        Me.CheckBox15.Text = "Sí"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14.Location = New System.Drawing.Point(240, 23)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(58, 21)
        Me.CheckBox14.TabIndex = 26
        Me.CheckBox14.Text = "Sí"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'TMC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(763, 522)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TMC"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TMC"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3n As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox10n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9n As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox21n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16n As System.Windows.Forms.CheckBox
End Class
