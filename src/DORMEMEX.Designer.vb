<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DORMEMEX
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DORMEMEX))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ComboBox0 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox1c = New System.Windows.Forms.ComboBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboBox4t = New System.Windows.Forms.ComboBox
        Me.ComboBox1b = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.ComboBox4n = New System.Windows.Forms.ComboBox
        Me.ComboBox1a = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox5c = New System.Windows.Forms.TextBox
        Me.ComboBox4o = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.ComboBox2c = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ComboBox2b = New System.Windows.Forms.ComboBox
        Me.ComboBox5b = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ComboBox5d = New System.Windows.Forms.ComboBox
        Me.ComboBox2a = New System.Windows.Forms.ComboBox
        Me.TextBox5a = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.ComboBox3c = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox3b = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox3a = New System.Windows.Forms.ComboBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox0)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.ComboBox1c)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.ComboBox4t)
        Me.GroupBox3.Controls.Add(Me.ComboBox1b)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.ComboBox4n)
        Me.GroupBox3.Controls.Add(Me.ComboBox1a)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.TextBox5c)
        Me.GroupBox3.Controls.Add(Me.ComboBox4o)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.ComboBox2c)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.ComboBox2b)
        Me.GroupBox3.Controls.Add(Me.ComboBox5b)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.ComboBox5d)
        Me.GroupBox3.Controls.Add(Me.ComboBox2a)
        Me.GroupBox3.Controls.Add(Me.TextBox5a)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.ComboBox3c)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.ComboBox3b)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.ComboBox3a)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox3.Location = New System.Drawing.Point(22, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(714, 484)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Primo"
        '
        'ComboBox0
        '
        Me.ComboBox0.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox0.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox0.FormattingEnabled = True
        Me.ComboBox0.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox0.Location = New System.Drawing.Point(564, 30)
        Me.ComboBox0.Name = "ComboBox0"
        Me.ComboBox0.Size = New System.Drawing.Size(59, 26)
        Me.ComboBox0.TabIndex = 12
        Me.ComboBox0.Text = "1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Location = New System.Drawing.Point(30, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 15)
        Me.Label4.TabIndex = 148
        Me.Label4.Text = "Ruta carpetas Save"
        '
        'ComboBox1c
        '
        Me.ComboBox1c.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "%SDCARD%", "Almacenamiento Interno\iGO8", "Almacenamiento Interno\iGO8_PRIMO", "Almacenamiento Interno\Primo", "Almacenamiento Interno", "Internal Storage\iGO8", "Internal Storage\iGO8_PRIMO", "Internal Storage\Primo", "Internal Storage", "SDMMC\iGO8", "SDMMC\iGO8_PRIMO", "SDMMC\Primo", "SDMMC", "Storage Card\iGO8", "Storage Card\iGO8_PRIMO", "Storage Card\Primo", "Storage Card", "StorageCard\iGO8", "StorageCard\iGO8_PRIMO", "StorageCard\Primo", "StorageCard", "Tarjeta de Almacenamiento\iGO8", "Tarjeta de Almacenamiento\iGO8_PRIMO", "Tarjeta de Almacenamiento\Primo", "Tarjeta de Almacenamiento", "NandFlash\iGO8", "NandFlash\iGO8_PRIMO", "NandFlash\Primo", "NandFlash", "nflash\iGO8", "nflash\iGO8_PRIMO", "nflash\Primo", "nflash", "ResidentFlash\iGO8", "ResidentFlash\iGO8_PRIMO", "ResidentFlash\Primo", "ResidentFlash", "Resident Flash\iGO8", "Resident Flash\iGO8_PRIMO", "Resident Flash\Primo", "Resident Flash", "My Flash Disk\iGO8", "My Flash Disk\iGO8_PRIMO", "My Flash Disk\Primo", "My Flash Disk", "Mi Memoria\iGO8", "Mi Memoria\iGO8_PRIMO", "Mi Memoria\Primo", "Mi Memoria"})
        Me.ComboBox1c.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox1c.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1c.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1c.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox1c.FormattingEnabled = True
        Me.ComboBox1c.Items.AddRange(New Object() {"%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "%SDCARD%", "\Almacenamiento Interno\iGO8", "\Almacenamiento Interno\iGO8_PRIMO", "\Almacenamiento Interno\Primo", "\Almacenamiento Interno", "\Internal Storage\iGO8", "\Internal Storage\iGO8_PRIMO", "\Internal Storage\Primo", "\Internal Storage", "\SDMMC\iGO8", "\SDMMC\iGO8_PRIMO", "\SDMMC\Primo", "\SDMMC", "\Storage Card\iGO8", "\Storage Card\iGO8_PRIMO", "\Storage Card\Primo", "\Storage Card", "\StorageCard\iGO8", "\StorageCard\iGO8_PRIMO", "\StorageCard\Primo", "\StorageCard", "\Tarjeta de Almacenamiento\iGO8", "\Tarjeta de Almacenamiento\iGO8_PRIMO", "\Tarjeta de Almacenamiento\Primo", "\Tarjeta de Almacenamiento", "\NandFlash\iGO8", "\NandFlash\iGO8_PRIMO", "\NandFlash\Primo", "\NandFlash", "\nflash\iGO8", "\nflash\iGO8_PRIMO", "\nflash\Primo", "\nflash", "\ResidentFlash\iGO8", "\ResidentFlash\iGO8_PRIMO", "\ResidentFlash\Primo", "\ResidentFlash", "\Resident Flash\iGO8", "\Resident Flash\iGO8_PRIMO", "\Resident Flash\Primo", "\Resident Flash", "\My Flash Disk\iGO8", "\My Flash Disk\iGO8_PRIMO", "\My Flash Disk\Primo", "\My Flash Disk", "\Mi Memoria\iGO8", "\Mi Memoria\iGO8_PRIMO", "\Mi Memoria\Primo", "\Mi Memoria"})
        Me.ComboBox1c.Location = New System.Drawing.Point(30, 155)
        Me.ComboBox1c.Name = "ComboBox1c"
        Me.ComboBox1c.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox1c.TabIndex = 3
        '
        'CheckBox4
        '
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(15, 209)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(222, 21)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.Text = "Cambiar nombre a los mapas:"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(74, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 21)
        Me.Label8.TabIndex = 119
        Me.Label8.Text = "TA:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Purple
        Me.Label16.Location = New System.Drawing.Point(30, 90)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(180, 15)
        Me.Label16.TabIndex = 147
        Me.Label16.Text = "Ruta de la Carpeta Content"
        '
        'ComboBox4t
        '
        Me.ComboBox4t.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox4t.FormattingEnabled = True
        Me.ComboBox4t.Items.AddRange(New Object() {"TA", "TeleAtlas", "NQ", "NavteQ", "OT"})
        Me.ComboBox4t.Location = New System.Drawing.Point(119, 234)
        Me.ComboBox4t.Name = "ComboBox4t"
        Me.ComboBox4t.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox4t.TabIndex = 5
        Me.ComboBox4t.Text = "TA"
        '
        'ComboBox1b
        '
        Me.ComboBox1b.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Content", "%SDCARD%\iGO8_PRIMO\Content", "%SDCARD%\Primo\Content", "%SDCARD%\Content", "Almacenamiento Interno\iGO8\Content", "Almacenamiento Interno\iGO8_PRIMO\Content", "Almacenamiento Interno\Primo\Content", "Almacenamiento Interno\Content", "Internal Storage\iGO8\Content", "Internal Storage\iGO8_PRIMO\Content", "Internal Storage\Primo\Content", "Internal Storage\Content", "SDMMC\iGO8\Content", "SDMMC\iGO8_PRIMO\Content", "SDMMC\Primo\Content", "SDMMC\Content", "Storage Card\iGO8\Content", "Storage Card\iGO8_PRIMO\Content", "Storage Card\Primo\Content", "Storage Card\Content", "StorageCard\iGO8\Content", "StorageCard\iGO8_PRIMO\Content", "StorageCard\Primo\Content", "StorageCard\Content", "Tarjeta de Almacenamiento\iGO8\Content", "Tarjeta de Almacenamiento\iGO8_PRIMO\Content", "Tarjeta de Almacenamiento\Primo\Content", "Tarjeta de Almacenamiento\Content", "NandFlash\iGO8\Content", "NandFlash\iGO8_PRIMO\Content", "NandFlash\Primo\Content", "NandFlash\Content", "nflash\iGO8\Content", "nflash\iGO8_PRIMO\Content", "nflash\Primo\Content", "nflash\Content", "ResidentFlash\iGO8\Content", "ResidentFlash\iGO8_PRIMO\Content", "ResidentFlash\Primo\Content", "ResidentFlash\Content", "Resident Flash\iGO8\Content", "Resident Flash\iGO8_PRIMO\Content", "Resident Flash\Primo\Content", "Resident Flash\Content", "My Flash Disk\iGO8\Content", "My Flash Disk\iGO8_PRIMO\Content", "My Flash Disk\Primo\Content", "My Flash Disk\Content", "Mi Memoria\iGO8\Content", "Mi Memoria\iGO8_PRIMO\Content", "Mi Memoria\Primo\Content", "Mi Memoria\Content"})
        Me.ComboBox1b.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox1b.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1b.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1b.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox1b.FormattingEnabled = True
        Me.ComboBox1b.Items.AddRange(New Object() {"%SDCARD%\iGO8\Content", "%SDCARD%\iGO8_PRIMO\Content", "%SDCARD%\Primo\Content", "%SDCARD%\Content", "\Almacenamiento Interno\iGO8\Content", "\Almacenamiento Interno\iGO8_PRIMO\Content", "\Almacenamiento Interno\Primo\Content", "\Almacenamiento Interno\Content", "\Internal Storage\iGO8\Content", "\Internal Storage\iGO8_PRIMO\Content", "\Internal Storage\Primo\Content", "\Internal Storage\Content", "\SDMMC\iGO8\Content", "\SDMMC\iGO8_PRIMO\Content", "\SDMMC\Primo\Content", "\SDMMC\Content", "\Storage Card\iGO8\Content", "\Storage Card\iGO8_PRIMO\Content", "\Storage Card\Primo\Content", "\Storage Card\Content", "\StorageCard\iGO8\Content", "\StorageCard\iGO8_PRIMO\Content", "\StorageCard\Primo\Content", "\StorageCard\Content", "\Tarjeta de Almacenamiento\iGO8\Content", "\Tarjeta de Almacenamiento\iGO8_PRIMO\Content", "\Tarjeta de Almacenamiento\Primo\Content", "\Tarjeta de Almacenamiento\Content", "\NandFlash\iGO8\Content", "\NandFlash\iGO8_PRIMO\Content", "\NandFlash\Primo\Content", "\NandFlash\Content", "\nflash\iGO8\Content", "\nflash\iGO8_PRIMO\Content", "\nflash\Primo\Content", "\nflash\Content", "\ResidentFlash\iGO8\Content", "\ResidentFlash\iGO8_PRIMO\Content", "\ResidentFlash\Primo\Content", "\ResidentFlash\Content", "\Resident Flash\iGO8\Content", "\Resident Flash\iGO8_PRIMO\Content", "\Resident Flash\Primo\Content", "\Resident Flash\Content", "\My Flash Disk\iGO8\Content", "\My Flash Disk\iGO8_PRIMO\Content", "\My Flash Disk\Primo\Content", "\My Flash Disk\Content", "\Mi Memoria\iGO8\Content", "\Mi Memoria\iGO8_PRIMO\Content", "\Mi Memoria\Primo\Content", "\Mi Memoria\Content"})
        Me.ComboBox1b.Location = New System.Drawing.Point(30, 110)
        Me.ComboBox1b.Name = "ComboBox1b"
        Me.ComboBox1b.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox1b.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(74, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 21)
        Me.Label7.TabIndex = 122
        Me.Label7.Text = "NQ:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Purple
        Me.Label17.Location = New System.Drawing.Point(30, 45)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(184, 15)
        Me.Label17.TabIndex = 146
        Me.Label17.Text = "Ruta del ejecutable del iGO"
        '
        'ComboBox4n
        '
        Me.ComboBox4n.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox4n.FormattingEnabled = True
        Me.ComboBox4n.Items.AddRange(New Object() {"TA", "TeleAtlas", "NQ", "NavteQ", "OT"})
        Me.ComboBox4n.Location = New System.Drawing.Point(119, 264)
        Me.ComboBox4n.Name = "ComboBox4n"
        Me.ComboBox4n.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox4n.TabIndex = 6
        Me.ComboBox4n.Text = "NQ"
        '
        'ComboBox1a
        '
        Me.ComboBox1a.AutoCompleteCustomSource.AddRange(New String() {"%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "Almacenamiento Interno\iGO8", "Almacenamiento Interno\iGO8_PRIMO", "Almacenamiento Interno\Primo", "Internal Storage\iGO8", "Internal Storage\iGO8_PRIMO", "Internal Storage\Primo", "SDMMC\iGO8", "SDMMC\iGO8_PRIMO", "SDMMC\Primo", "Storage Card\iGO8", "Storage Card\iGO8_PRIMO", "Storage Card\Primo", "StorageCard\iGO8", "StorageCard\iGO8_PRIMO", "StorageCard\Primo", "Tarjeta de Almacenamiento\iGO8", "Tarjeta de Almacenamiento\iGO8_PRIMO", "Tarjeta de Almacenamiento\Primo", "NandFlash\iGO8", "NandFlash\iGO8_PRIMO", "NandFlash\Primo", "nflash\iGO8", "nflash\iGO8_PRIMO", "nflash\Primo", "ResidentFlash\iGO8", "ResidentFlash\iGO8_PRIMO", "ResidentFlash\Primo", "Resident Flash\iGO8", "Resident Flash\iGO8_PRIMO", "Resident Flash\Primo", "My Flash Disk\iGO8", "My Flash Disk\iGO8_PRIMO", "My Flash Disk\Primo", "Mi Memoria\iGO8", "Mi Memoria\iGO8_PRIMO", "Mi Memoria\Primo"})
        Me.ComboBox1a.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox1a.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1a.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1a.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox1a.FormattingEnabled = True
        Me.ComboBox1a.Items.AddRange(New Object() {"%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "\Almacenamiento Interno\iGO8", "\Almacenamiento Interno\iGO8_PRIMO", "\Almacenamiento Interno\Primo", "\Internal Storage\iGO8", "\Internal Storage\iGO8_PRIMO", "\Internal Storage\Primo", "\SDMMC\iGO8", "\SDMMC\iGO8_PRIMO", "\SDMMC\Primo", "\Storage Card\iGO8", "\Storage Card\iGO8_PRIMO", "\Storage Card\Primo", "\StorageCard\iGO8", "\StorageCard\iGO8_PRIMO", "\StorageCard\Primo", "\Tarjeta de Almacenamiento\iGO8", "\Tarjeta de Almacenamiento\iGO8_PRIMO", "\Tarjeta de Almacenamiento\Primo", "\NandFlash\iGO8", "\NandFlash\iGO8_PRIMO", "\NandFlash\Primo", "\nflash\iGO8", "\nflash\iGO8_PRIMO", "\nflash\Primo", "\ResidentFlash\iGO8", "\ResidentFlash\iGO8_PRIMO", "\ResidentFlash\Primo", "\Resident Flash\iGO8", "\Resident Flash\iGO8_PRIMO", "\Resident Flash\Primo", "\My Flash Disk\iGO8", "\My Flash Disk\iGO8_PRIMO", "\My Flash Disk\Primo", "\Mi Memoria\iGO8", "\Mi Memoria\iGO8_PRIMO", "\Mi Memoria\Primo"})
        Me.ComboBox1a.Location = New System.Drawing.Point(30, 65)
        Me.ComboBox1a.Name = "ComboBox1a"
        Me.ComboBox1a.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox1a.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(74, 294)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 21)
        Me.Label6.TabIndex = 124
        Me.Label6.Text = "OT:"
        '
        'TextBox5c
        '
        Me.TextBox5c.ForeColor = System.Drawing.Color.Purple
        Me.TextBox5c.Location = New System.Drawing.Point(424, 175)
        Me.TextBox5c.Name = "TextBox5c"
        Me.TextBox5c.Size = New System.Drawing.Size(271, 20)
        Me.TextBox5c.TabIndex = 15
        '
        'ComboBox4o
        '
        Me.ComboBox4o.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox4o.FormattingEnabled = True
        Me.ComboBox4o.Items.AddRange(New Object() {"TA", "TeleAtlas", "NQ", "NavteQ", "OT"})
        Me.ComboBox4o.Location = New System.Drawing.Point(119, 294)
        Me.ComboBox4o.Name = "ComboBox4o"
        Me.ComboBox4o.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox4o.TabIndex = 7
        Me.ComboBox4o.Text = "OT"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Purple
        Me.Label15.Location = New System.Drawing.Point(395, 409)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(134, 15)
        Me.Label15.TabIndex = 142
        Me.Label15.Text = "Sonido a reproducir"
        '
        'ComboBox2c
        '
        Me.ComboBox2c.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Content\speedcam\", "%SDCARD%\iGO8_PRIMO\Content\speedcam\", "%SDCARD%\Primo\Content\speedcam\", "%SDCARD%\Content\speedcam\", "Almacenamiento Interno\iGO8\Content\speedcam\", "Almacenamiento Interno\iGO8_PRIMO\Content\speedcam\", "Almacenamiento Interno\Primo\Content\speedcam\", "Almacenamiento Interno\Content\speedcam\", "Internal Storage\iGO8\Content\speedcam\", "Internal Storage\iGO8_PRIMO\Content\speedcam\", "Internal Storage\Primo\Content\speedcam\", "Internal Storage\Content\speedcam\", "SDMMC\iGO8\Content\speedcam\", "SDMMC\iGO8_PRIMO\Content\speedcam\", "SDMMC\Primo\Content\speedcam\", "SDMMC\Content\speedcam\", "Storage Card\iGO8\Content\speedcam\", "Storage Card\iGO8_PRIMO\Content\speedcam\", "Storage Card\Primo\Content\speedcam\", "Storage Card\Content\speedcam\", "StorageCard\iGO8\Content\speedcam\", "StorageCard\iGO8_PRIMO\Content\speedcam\", "StorageCard\Primo\Content\speedcam\", "StorageCard\Content\speedcam\", "Tarjeta de Almacenamiento\iGO8\Content\speedcam\", "Tarjeta de Almacenamiento\iGO8_PRIMO\Content\speedcam\", "Tarjeta de Almacenamiento\Primo\Content\speedcam\", "Tarjeta de Almacenamiento\Content\speedcam\", "NandFlash\iGO8\Content\speedcam\", "NandFlash\iGO8_PRIMO\Content\speedcam\", "NandFlash\Primo\Content\speedcam\", "NandFlash\Content\speedcam\", "ResidentFlash\iGO8\Content\speedcam\", "ResidentFlash\iGO8_PRIMO\Content\speedcam\", "ResidentFlash\Primo\Content\speedcam\", "ResidentFlash\Content\speedcam\", "Resident Flash\iGO8\Content\speedcam\", "Resident Flash\iGO8_PRIMO\Content\speedcam\", "Resident Flash\Primo\Content\speedcam\", "Resident Flash\Content\speedcam\", "My Flash Disk\iGO8\Content\speedcam\", "My Flash Disk\iGO8_PRIMO\Content\speedcam\", "My Flash Disk\Primo\Content\speedcam\", "My Flash Disk\Content\speedcam\", "Mi Memoria\iGO8\Content\speedcam\", "Mi Memoria\iGO8_PRIMO\Content\speedcam\", "Mi Memoria\Primo\Content\speedcam\", "Mi Memoria\Content\speedcam\"})
        Me.ComboBox2c.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox2c.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2c.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2c.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox2c.FormattingEnabled = True
        Me.ComboBox2c.Items.AddRange(New Object() {"Set.wav"})
        Me.ComboBox2c.Location = New System.Drawing.Point(540, 409)
        Me.ComboBox2c.Name = "ComboBox2c"
        Me.ComboBox2c.Size = New System.Drawing.Size(155, 21)
        Me.ComboBox2c.TabIndex = 20
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Purple
        Me.Label14.Location = New System.Drawing.Point(395, 355)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(214, 15)
        Me.Label14.TabIndex = 140
        Me.Label14.Text = "Carpeta para ocultar los radares"
        '
        'ComboBox2b
        '
        Me.ComboBox2b.AutoCompleteCustomSource.AddRange(New String() {"%SDCARD%\iGO8\", "%SDCARD%\iGO8_PRIMO\", "%SDCARD%\Primo\", "%SDCARD%\", "\Almacenamiento Interno\iGO8\", "\Almacenamiento Interno\iGO8_PRIMO\", "\Almacenamiento Interno\Primo\", "\Almacenamiento Interno\", "\Internal Storage\iGO8\", "\Internal Storage\iGO8_PRIMO\", "\Internal Storage\Primo\", "\Internal Storage\", "\SDMMC\iGO8\", "\SDMMC\iGO8_PRIMO\", "\SDMMC\Primo\", "\SDMMC\", "\Storage Card\iGO8\", "\Storage Card\iGO8_PRIMO\", "\Storage Card\Primo\", "\Storage Card\", "\StorageCard\iGO8\", "\StorageCard\iGO8_PRIMO\", "\StorageCard\Primo\", "\StorageCard\", "\Tarjeta de Almacenamiento\iGO8\", "\Tarjeta de Almacenamiento\iGO8_PRIMO\", "\Tarjeta de Almacenamiento\Primo\", "\Tarjeta de Almacenamiento\", "\NandFlash\iGO8\", "\NandFlash\iGO8_PRIMO\", "\NandFlash\Primo\", "\NandFlash\", "\nflash\iGO8\", "\nflash\iGO8_PRIMO\", "\nflash\Primo\", "\nflash\", "\ResidentFlash\iGO8\", "\ResidentFlash\iGO8_PRIMO\", "\ResidentFlash\Primo\", "\ResidentFlash\", "\Resident Flash\iGO8\", "\Resident Flash\iGO8_PRIMO\", "\Resident Flash\Primo\", "\Resident Flash\", "\My Flash Disk\iGO8\", "\My Flash Disk\iGO8_PRIMO\", "\My Flash Disk\Primo\", "\My Flash Disk\", "\Mi Memoria\iGO8\", "\Mi Memoria\iGO8_PRIMO\", "\Mi Memoria\Primo\", "\Mi Memoria\"})
        Me.ComboBox2b.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox2b.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2b.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2b.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox2b.FormattingEnabled = True
        Me.ComboBox2b.Items.AddRange(New Object() {"%SDCARD%\iGO8\", "%SDCARD%\iGO8_PRIMO\", "%SDCARD%\Primo\", "%SDCARD%\", "\Almacenamiento Interno\iGO8\", "\Almacenamiento Interno\iGO8_PRIMO\", "\Almacenamiento Interno\Primo\", "\Almacenamiento Interno\", "\Internal Storage\iGO8\", "\Internal Storage\iGO8_PRIMO\", "\Internal Storage\Primo\", "\Internal Storage\", "\SDMMC\iGO8\", "\SDMMC\iGO8_PRIMO\", "\SDMMC\Primo\", "\SDMMC\", "\Storage Card\iGO8\", "\Storage Card\iGO8_PRIMO\", "\Storage Card\Primo\", "\Storage Card\", "\StorageCard\iGO8\", "\StorageCard\iGO8_PRIMO\", "\StorageCard\Primo\", "\StorageCard\", "\Tarjeta de Almacenamiento\iGO8\", "\Tarjeta de Almacenamiento\iGO8_PRIMO\", "\Tarjeta de Almacenamiento\Primo\", "\Tarjeta de Almacenamiento\", "\NandFlash\iGO8\", "\NandFlash\iGO8_PRIMO\", "\NandFlash\Primo\", "\NandFlash\", "\nflash\iGO8\", "\nflash\iGO8_PRIMO\", "\nflash\Primo\", "\nflash\", "\ResidentFlash\iGO8\", "\ResidentFlash\iGO8_PRIMO\", "\ResidentFlash\Primo\", "\ResidentFlash\", "\Resident Flash\iGO8\", "\Resident Flash\iGO8_PRIMO\", "\Resident Flash\Primo\", "\Resident Flash\", "\My Flash Disk\iGO8\", "\My Flash Disk\iGO8_PRIMO\", "\My Flash Disk\Primo\", "\My Flash Disk\", "\Mi Memoria\iGO8\", "\Mi Memoria\iGO8_PRIMO\", "\Mi Memoria\Primo\", "\Mi Memoria\"})
        Me.ComboBox2b.Location = New System.Drawing.Point(395, 375)
        Me.ComboBox2b.Name = "ComboBox2b"
        Me.ComboBox2b.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox2b.TabIndex = 19
        '
        'ComboBox5b
        '
        Me.ComboBox5b.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox5b.FormattingEnabled = True
        Me.ComboBox5b.Location = New System.Drawing.Point(424, 130)
        Me.ComboBox5b.Name = "ComboBox5b"
        Me.ComboBox5b.Size = New System.Drawing.Size(271, 21)
        Me.ComboBox5b.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(395, 310)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 15)
        Me.Label5.TabIndex = 138
        Me.Label5.Text = "Carpeta de los radares"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(400, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(153, 20)
        Me.Label9.TabIndex = 127
        Me.Label9.Text = "Programa Externo"
        '
        'ComboBox5d
        '
        Me.ComboBox5d.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox5d.FormattingEnabled = True
        Me.ComboBox5d.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.ComboBox5d.Location = New System.Drawing.Point(577, 210)
        Me.ComboBox5d.Name = "ComboBox5d"
        Me.ComboBox5d.Size = New System.Drawing.Size(71, 21)
        Me.ComboBox5d.TabIndex = 16
        '
        'ComboBox2a
        '
        Me.ComboBox2a.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Content\speedcam\", "%SDCARD%\iGO8_PRIMO\Content\speedcam\", "%SDCARD%\Primo\Content\speedcam\", "%SDCARD%\Content\speedcam\", "Almacenamiento Interno\iGO8\Content\speedcam\", "Almacenamiento Interno\iGO8_PRIMO\Content\speedcam\", "Almacenamiento Interno\Primo\Content\speedcam\", "Almacenamiento Interno\Content\speedcam\", "Internal Storage\iGO8\Content\speedcam\", "Internal Storage\iGO8_PRIMO\Content\speedcam\", "Internal Storage\Primo\Content\speedcam\", "Internal Storage\Content\speedcam\", "SDMMC\iGO8\Content\speedcam\", "SDMMC\iGO8_PRIMO\Content\speedcam\", "SDMMC\Primo\Content\speedcam\", "SDMMC\Content\speedcam\", "Storage Card\iGO8\Content\speedcam\", "Storage Card\iGO8_PRIMO\Content\speedcam\", "Storage Card\Primo\Content\speedcam\", "Storage Card\Content\speedcam\", "StorageCard\iGO8\Content\speedcam\", "StorageCard\iGO8_PRIMO\Content\speedcam\", "StorageCard\Primo\Content\speedcam\", "StorageCard\Content\speedcam\", "Tarjeta de Almacenamiento\iGO8\Content\speedcam\", "Tarjeta de Almacenamiento\iGO8_PRIMO\Content\speedcam\", "Tarjeta de Almacenamiento\Primo\Content\speedcam\", "Tarjeta de Almacenamiento\Content\speedcam\", "NandFlash\iGO8\Content\speedcam\", "NandFlash\iGO8_PRIMO\Content\speedcam\", "NandFlash\Primo\Content\speedcam\", "NandFlash\Content\speedcam\", "nflash\iGO8\Content\speedcam\", "nflash\iGO8_PRIMO\Content\speedcam\", "nflash\Primo\Content\speedcam\", "nflash\Content\speedcam\", "ResidentFlash\iGO8\Content\speedcam\", "ResidentFlash\iGO8_PRIMO\Content\speedcam\", "ResidentFlash\Primo\Content\speedcam\", "ResidentFlash\Content\speedcam\", "Resident Flash\iGO8\Content\speedcam\", "Resident Flash\iGO8_PRIMO\Content\speedcam\", "Resident Flash\Primo\Content\speedcam\", "Resident Flash\Content\speedcam\", "My Flash Disk\iGO8\Content\speedcam\", "My Flash Disk\iGO8_PRIMO\Content\speedcam\", "My Flash Disk\Primo\Content\speedcam\", "My Flash Disk\Content\speedcam\", "Mi Memoria\iGO8\Content\speedcam\", "Mi Memoria\iGO8_PRIMO\Content\speedcam\", "Mi Memoria\Primo\Content\speedcam\", "Mi Memoria\Content\speedcam\"})
        Me.ComboBox2a.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox2a.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2a.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2a.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox2a.FormattingEnabled = True
        Me.ComboBox2a.Items.AddRange(New Object() {"%SDCARD%\iGO8\Content\speedcam\", "%SDCARD%\iGO8_PRIMO\Content\speedcam\", "%SDCARD%\Primo\Content\speedcam\", "%SDCARD%\Content\speedcam\", "\Almacenamiento Interno\iGO8\Content\speedcam\", "\Almacenamiento Interno\iGO8_PRIMO\Content\speedcam\", "\Almacenamiento Interno\Primo\Content\speedcam\", "\Almacenamiento Interno\Content\speedcam\", "\Internal Storage\iGO8\Content\speedcam\", "\Internal Storage\iGO8_PRIMO\Content\speedcam\", "\Internal Storage\Primo\Content\speedcam\", "\Internal Storage\Content\speedcam\", "\SDMMC\iGO8\Content\speedcam\", "\SDMMC\iGO8_PRIMO\Content\speedcam\", "\SDMMC\Primo\Content\speedcam\", "\SDMMC\Content\speedcam\", "\Storage Card\iGO8\Content\speedcam\", "\Storage Card\iGO8_PRIMO\Content\speedcam\", "\Storage Card\Primo\Content\speedcam\", "\Storage Card\Content\speedcam\", "\StorageCard\iGO8\Content\speedcam\", "\StorageCard\iGO8_PRIMO\Content\speedcam\", "\StorageCard\Primo\Content\speedcam\", "\StorageCard\Content\speedcam\", "\Tarjeta de Almacenamiento\iGO8\Content\speedcam\", "\Tarjeta de Almacenamiento\iGO8_PRIMO\Content\speedcam\", "\Tarjeta de Almacenamiento\Primo\Content\speedcam\", "\Tarjeta de Almacenamiento\Content\speedcam\", "\NandFlash\iGO8\Content\speedcam\", "\NandFlash\iGO8_PRIMO\Content\speedcam\", "\NandFlash\Primo\Content\speedcam\", "\NandFlash\Content\speedcam\", "\nflash\iGO8\Content\speedcam\", "\nflash\iGO8_PRIMO\Content\speedcam\", "\nflash\Primo\Content\speedcam\", "\nflash\Content\speedcam\", "\ResidentFlash\iGO8\Content\speedcam\", "\ResidentFlash\iGO8_PRIMO\Content\speedcam\", "\ResidentFlash\Primo\Content\speedcam\", "\ResidentFlash\Content\speedcam\", "\Resident Flash\iGO8\Content\speedcam\", "\Resident Flash\iGO8_PRIMO\Content\speedcam\", "\Resident Flash\Primo\Content\speedcam\", "\Resident Flash\Content\speedcam\", "\My Flash Disk\iGO8\Content\speedcam\", "\My Flash Disk\iGO8_PRIMO\Content\speedcam\", "\My Flash Disk\Primo\Content\speedcam\", "\My Flash Disk\Content\speedcam\", "\Mi Memoria\iGO8\Content\speedcam\", "\Mi Memoria\iGO8_PRIMO\Content\speedcam\", "\Mi Memoria\Primo\Content\speedcam\", "\Mi Memoria\Content\speedcam\"})
        Me.ComboBox2a.Location = New System.Drawing.Point(395, 330)
        Me.ComboBox2a.Name = "ComboBox2a"
        Me.ComboBox2a.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox2a.TabIndex = 18
        '
        'TextBox5a
        '
        Me.TextBox5a.ForeColor = System.Drawing.Color.Purple
        Me.TextBox5a.Location = New System.Drawing.Point(424, 85)
        Me.TextBox5a.Name = "TextBox5a"
        Me.TextBox5a.Size = New System.Drawing.Size(271, 20)
        Me.TextBox5a.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(424, 110)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(143, 21)
        Me.Label10.TabIndex = 128
        Me.Label10.Text = "Ruta del programa:"
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(380, 285)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(268, 21)
        Me.CheckBox2.TabIndex = 17
        Me.CheckBox2.Text = "Mostrar Eliminar y Restaurar Radares"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ComboBox3c
        '
        Me.ComboBox3c.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox3c.FormattingEnabled = True
        Me.ComboBox3c.Location = New System.Drawing.Point(112, 439)
        Me.ComboBox3c.Name = "ComboBox3c"
        Me.ComboBox3c.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox3c.TabIndex = 11
        Me.ComboBox3c.Text = "TRABAJO"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(42, 439)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 21)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "Trabajo:"
        '
        'ComboBox3b
        '
        Me.ComboBox3b.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox3b.FormattingEnabled = True
        Me.ComboBox3b.Location = New System.Drawing.Point(112, 409)
        Me.ComboBox3b.Name = "ComboBox3b"
        Me.ComboBox3b.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox3b.TabIndex = 10
        Me.ComboBox3b.Text = "PUEBLO"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(42, 409)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 21)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = "Pueblo:"
        '
        'ComboBox3a
        '
        Me.ComboBox3a.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox3a.FormattingEnabled = True
        Me.ComboBox3a.Location = New System.Drawing.Point(112, 379)
        Me.ComboBox3a.Name = "ComboBox3a"
        Me.ComboBox3a.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox3a.TabIndex = 9
        Me.ComboBox3a.Text = "CASA"
        '
        'CheckBox3
        '
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(15, 349)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(232, 21)
        Me.CheckBox3.TabIndex = 8
        Me.CheckBox3.Text = "Cambiar nombre a los favoritos:"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(15, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(286, 21)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Cambiar los POIs según el mapa"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(42, 379)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 21)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "Casa:"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(424, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(185, 21)
        Me.Label11.TabIndex = 130
        Me.Label11.Text = "Nombre del programa:"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(424, 155)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(274, 21)
        Me.Label12.TabIndex = 134
        Me.Label12.Text = "Parámetros opcionales del Programa:"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(424, 210)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(147, 21)
        Me.Label13.TabIndex = 132
        Me.Label13.Text = "Icono del Programa:"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Location = New System.Drawing.Point(333, 514)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "Aceptar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DORMEMEX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 562)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DORMEMEX"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Skin Telnovik DORMEMEX para iGO Primo"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3a As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox3c As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3b As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox4o As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4n As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4t As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox5c As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5d As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox5a As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5b As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2c As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2b As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2a As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1c As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1b As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1a As System.Windows.Forms.ComboBox

End Class
