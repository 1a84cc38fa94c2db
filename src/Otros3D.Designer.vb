<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Otros3D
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Otros3D))
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox12n = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3n = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox13
        '
        Me.CheckBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.Location = New System.Drawing.Point(14, 19)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(248, 33)
        Me.CheckBox13.TabIndex = 0
        Me.CheckBox13.Text = "Tamaño del nombre de las calles"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12.Location = New System.Drawing.Point(235, 28)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(56, 21)
        Me.CheckBox12.TabIndex = 10
        Me.CheckBox12.Text = "Sí"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CheckBox13)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Red
        Me.GroupBox1.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 263)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "iGO8"
        '
        'ComboBox3
        '
        Me.ComboBox3.ForeColor = System.Drawing.Color.Red
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"10", "12", "14", "16", "18", "20", "22"})
        Me.ComboBox3.Location = New System.Drawing.Point(268, 26)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(51, 21)
        Me.ComboBox3.TabIndex = 1
        Me.ComboBox3.Text = "18"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(251, 13)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "La carpeta Cars debe ir en la carpeta iGO8"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(87, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Función 3D Cars"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(11, 195)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(221, 15)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Ruta de la Carpeta del MortScript"
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Themechanger\MortScript.exe", "%SDCARD%\iGO8_PRIMO\Themechanger\MortScript.exe", "%SDCARD%\Primo\Themechanger\MortScript.exe", "%SDCARD%\Themechanger\MortScript.exe", "Almacenamiento Interno\iGO8\Themechanger\MortScript.exe", "Almacenamiento Interno\iGO8_PRIMO\Themechanger\MortScript.exe", "Almacenamiento Interno\Primo\Themechanger\MortScript.exe", "Almacenamiento Interno\Themechanger\MortScript.exe", "Internal Storage\iGO8\Themechanger\MortScript.exe", "Internal Storage\iGO8_PRIMO\Themechanger\MortScript.exe", "Internal Storage\Primo\Themechanger\MortScript.exe", "Internal Storage\Themechanger\MortScript.exe", "SDMMC\iGO8\Themechanger\MortScript.exe", "SDMMC\iGO8_PRIMO\Themechanger\MortScript.exe", "SDMMC\Primo\Themechanger\MortScript.exe", "SDMMC\Themechanger\MortScript.exe", "Storage Card\iGO8\Themechanger\MortScript.exe", "Storage Card\iGO8_PRIMO\Themechanger\MortScript.exe", "Storage Card\Primo\Themechanger\MortScript.exe", "Storage Card\Themechanger\MortScript.exe", "StorageCard\iGO8\Themechanger\MortScript.exe", "StorageCard\iGO8_PRIMO\Themechanger\MortScript.exe", "StorageCard\Primo\Themechanger\MortScript.exe", "StorageCard\Themechanger\MortScript.exe", "Tarjeta de Almacenamiento\iGO8\Themechanger\MortScript.exe", "Tarjeta de Almacenamiento\iGO8_PRIMO\Themechanger\MortScript.exe", "Tarjeta de Almacenamiento\Primo\Themechanger\MortScript.exe", "Tarjeta de Almacenamiento\Themechanger\MortScript.exe", "NandFlash\iGO8\Themechanger\MortScript.exe", "NandFlash\iGO8_PRIMO\Themechanger\MortScript.exe", "NandFlash\Primo\Themechanger\MortScript.exe", "NandFlash\Themechanger\MortScript.exe", "nflash\iGO8\Themechanger\MortScript.exe", "nflash\iGO8_PRIMO\Themechanger\MortScript.exe", "nflash\Primo\Themechanger\MortScript.exe", "nflash\Themechanger\MortScript.exe", "ResidentFlash\iGO8\Themechanger\MortScript.exe", "ResidentFlash\iGO8_PRIMO\Themechanger\MortScript.exe", "ResidentFlash\Primo\Themechanger\MortScript.exe", "ResidentFlash\Themechanger\MortScript.exe", "Resident Flash\iGO8\Themechanger\MortScr" & _
                "ipt.exe", "Resident Flash\iGO8_PRIMO\Themechanger\MortScript.exe", "Resident Flash\Primo\Themechanger\MortScript.exe", "Resident Flash\Themechanger\MortScript.exe", "My Flash Disk\iGO8\Themechanger\MortScript.exe", "My Flash Disk\iGO8_PRIMO\Themechanger\MortScript.exe", "My Flash Disk\Primo\Themechanger\MortScript.exe", "My Flash Disk\Themechanger\MortScript.exe", "Mi Memoria\iGO8\Themechanger\MortScript.exe", "Mi Memoria\iGO8_PRIMO\Themechanger\MortScript.exe", "Mi Memoria\Primo\Themechanger\MortScript.exe", "Mi Memoria\Themechanger\MortScript.exe"})
        Me.ComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.ForeColor = System.Drawing.Color.Red
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"%SDCARD%\iGO8\Themechanger\MortScript.exe", "%SDCARD%\iGO8_PRIMO\Themechanger\MortScript.exe", "%SDCARD%\Primo\Themechanger\MortScript.exe", "%SDCARD%\Themechanger\MortScript.exe", "\Almacenamiento Interno\iGO8\Themechanger\MortScript.exe", "\Almacenamiento Interno\iGO8_PRIMO\Themechanger\MortScript.exe", "\Almacenamiento Interno\Primo\Themechanger\MortScript.exe", "\Almacenamiento Interno\Themechanger\MortScript.exe", "\Internal Storage\iGO8\Themechanger\MortScript.exe", "\Internal Storage\iGO8_PRIMO\Themechanger\MortScript.exe", "\Internal Storage\Primo\Themechanger\MortScript.exe", "\Internal Storage\Themechanger\Mort" & _
                "Script.exe", "\SDMMC\iGO8\Themechanger\MortScript.exe", "\SDMMC\iGO8_PRIMO\Themechanger\MortScript.exe", "\SDMMC\Primo\Themechanger\MortScript.exe", "\SDMMC\Themechanger\MortScript.exe", "\Storage Card\iGO8\Themechanger\MortScript.exe", "\Storage Card\iGO8_PRIMO\Themechanger\MortScript.exe", "\Storage Card\Primo\Themechanger\MortScript.exe", "\Storage Card\Themechanger\MortScript.exe", "\StorageCard\iGO8\Themechanger\MortScript.exe", "\StorageCard\iGO8_PRIMO\Themechanger\MortScript.exe", "\StorageCard\Primo\Themechanger\MortScript.exe", "\StorageCard\Themechanger\MortScript.exe", "\Tarjeta de Almacenamiento\iGO8\Themechanger\MortScript.exe", "\Tarjeta de Almacenamiento\iGO8_PRIMO\Themechanger\MortScript.exe", "\Tarjeta de Almacenamiento\Primo\Themechanger\MortScript.exe", "\Tarjeta de Almacenamiento\Themechanger\MortScript.exe", "\NandFlash\iGO8\Themechanger\MortScript.exe", "\NandFlash\iGO8_PRIMO\Themechanger\MortScript.exe", "\NandFlash\Primo\Themechanger\MortScript.exe", "\NandFlash\Themechanger\MortScript.exe", "\nflash\iGO8\Themechanger\MortScript.exe", "\nf" & _
                "lash\iGO8_PRIMO\Themechanger\MortScript.exe", "\nflash\Primo\Themechanger\MortScript.exe", "\nflash\Themechanger\MortScript.exe", "\ResidentFlash\iGO8\Themechanger\MortScript.exe", "\ResidentFlash\iGO8_PRIMO\Themechanger\MortScript.exe", "\ResidentFlash\Primo\Themechanger\MortScript.exe", "\ResidentFlash\Themechanger\MortScript.exe", "\Resident Flash\iGO8\Themechanger\MortScript.exe", "\Resident Flash\iGO8_PRIMO\Themechanger\MortScript.exe", "\Resident Flash\Primo\Themechanger\MortScript.exe", "\Resident Flash\Themechanger\MortScript.exe", "\My Flash Disk\iGO8\Themechanger\MortScript.exe", "\My Flash Disk\iGO8_PRIMO\Themechanger\MortScript.exe", "\My Flash Disk\Primo\Themechanger\MortScript.exe", "\My Flash Disk\Themechanger\MortScript.exe", "\Mi Memoria\iGO8\Themechanger\MortScript.exe", "\Mi Memoria\iGO8_PRIMO\Themechanger\MortScript.exe", "\Mi Memoria\Primo\Themechanger\MortScript.exe", "\Mi Memoria\Themechanger\MortScript.exe"})
        Me.ComboBox2.Location = New System.Drawing.Point(14, 213)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(305, 21)
        Me.ComboBox2.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(11, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 15)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Ruta de la carpeta Cars"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteCustomSource.AddRange(New String() {"%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "Almacenamiento Interno\iGO8", "Almacenamiento Interno\iGO8_PRIMO", "Almacenamiento Interno\Primo", "Internal Storage\iGO8", "Internal Storage\iGO8_PRIMO", "Internal Storage\Primo", "SDMMC\iGO8", "SDMMC\iGO8_PRIMO", "SDMMC\Primo", "Storage Card\iGO8", "Storage Card\iGO8_PRIMO", "Storage Card\Primo", "StorageCard\iGO8", "StorageCard\iGO8_PRIMO", "StorageCard\Primo", "Tarjeta de Almacenamiento\iGO8", "Tarjeta de Almacenamiento\iGO8_PRIMO", "Tarjeta de Almacenamiento\Primo", "NandFlash\iGO8", "NandFlash\iGO8_PRIMO", "NandFlash\Primo", "nflash\iGO8", "nflash\iGO8_PRIMO", "nflash\Primo", "ResidentFlash\iGO8", "ResidentFlash\iGO8_PRIMO", "ResidentFlash\Primo", "Resident Flash\iGO8", "Resident Flash\iGO8_PRIMO", "Resident Flash\Primo", "My Flash Disk\iGO8", "My Flash Disk\iGO8_PRIMO", "My Flash Disk\Primo", "Mi Memoria\iGO8", "Mi Memoria\iGO8_PRIMO", "Mi Memoria\Primo"})
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Red
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "\Almacenamiento Interno\iGO8", "\Almacenamiento Interno\iGO8_PRIMO", "\Almacenamiento Interno\Primo", "\Internal Storage\iGO8", "\Internal Storage\iGO8_PRIMO", "\Internal Storage\Primo", "\SDMMC\iGO8", "\SDMMC\iGO8_PRIMO", "\SDMMC\Primo", "\Storage Card\iGO8", "\Storage Card\iGO8_PRIMO", "\Storage Card\Primo", "\StorageCard\iGO8", "\StorageCard\iGO8_PRIMO", "\StorageCard\Primo", "\Tarjeta de Almacenamiento\iGO8", "\Tarjeta de Almacenamiento\iGO8_PRIMO", "\Tarjeta de Almacenamiento\Primo", "\NandFlash\iGO8", "\NandFlash\iGO8_PRIMO", "\NandFlash\Primo", "\nflash\iGO8", "\nflash\iGO8_PRIMO", "\nflash\Primo", "\ResidentFlash\iGO8", "\ResidentFlash\iGO8_PRIMO", "\Residen" & _
                "tFlash\Primo", "\Resident Flash\iGO8", "\Resident Flash\iGO8_PRIMO", "\Resident Flash\Primo", "\My Flash Disk\iGO8", "\My Flash Disk\iGO8_PRIMO", "\My Flash Disk\Primo", "\Mi Memoria\iGO8", "\Mi Memoria\iGO8_PRIMO", "\Mi Memoria\Primo"})
        Me.ComboBox1.Location = New System.Drawing.Point(14, 138)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(305, 21)
        Me.ComboBox1.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox12n)
        Me.GroupBox2.Controls.Add(Me.CheckBox12)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Green
        Me.GroupBox2.Location = New System.Drawing.Point(374, 212)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(348, 74)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "iGO8 y Primo"
        '
        'CheckBox12n
        '
        Me.CheckBox12n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12n.Location = New System.Drawing.Point(297, 28)
        Me.CheckBox12n.Name = "CheckBox12n"
        Me.CheckBox12n.Size = New System.Drawing.Size(45, 21)
        Me.CheckBox12n.TabIndex = 11
        Me.CheckBox12n.Text = "No"
        Me.CheckBox12n.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(214, 41)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Sólo calles principales en bocadillos"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Location = New System.Drawing.Point(321, 324)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Aceptar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox3n)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.ComboBox5)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.ComboBox4)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox3.Location = New System.Drawing.Point(374, 23)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(348, 169)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Primo"
        '
        'CheckBox3n
        '
        Me.CheckBox3n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3n.Location = New System.Drawing.Point(291, 120)
        Me.CheckBox3n.Name = "CheckBox3n"
        Me.CheckBox3n.Size = New System.Drawing.Size(51, 21)
        Me.CheckBox3n.TabIndex = 9
        Me.CheckBox3n.Text = "No"
        Me.CheckBox3n.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(214, 21)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Desactivar TMC en carretera"
        '
        'CheckBox3
        '
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(235, 120)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(50, 21)
        Me.CheckBox3.TabIndex = 8
        Me.CheckBox3.Text = "Sí"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'ComboBox5
        '
        Me.ComboBox5.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"500", "800", "1000", "1500"})
        Me.ComboBox5.Location = New System.Drawing.Point(271, 75)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox5.TabIndex = 7
        Me.ComboBox5.Text = "800"
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(18, 64)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(247, 44)
        Me.CheckBox2.TabIndex = 6
        Me.CheckBox2.Text = "Distancia límite a la que aparecen las señales"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"8", "10", "12", "14", "16", "18"})
        Me.ComboBox4.Location = New System.Drawing.Point(279, 30)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(51, 21)
        Me.ComboBox4.TabIndex = 5
        Me.ComboBox4.Text = "12"
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(18, 27)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(255, 25)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "Tamaño de las fuentes en carretera"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Otros3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 377)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Otros3D"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Otros efectos 3D"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12n As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3n As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
