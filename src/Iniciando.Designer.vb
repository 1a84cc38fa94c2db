<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Iniciando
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Iniciando))
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox5y = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox5x = New System.Windows.Forms.ComboBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox4w = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox4y = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox4x = New System.Windows.Forms.ComboBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1n = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox6n = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Location = New System.Drawing.Point(157, 450)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "Aceptar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.ComboBox4w)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ComboBox4y)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.ComboBox4x)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Red
        Me.GroupBox2.Location = New System.Drawing.Point(21, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(370, 170)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "iGO8"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(225, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 13)
        Me.Label1.TabIndex = 106
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(130, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 21)
        Me.Label6.TabIndex = 105
        Me.Label6.Text = "Y:"
        '
        'ComboBox5y
        '
        Me.ComboBox5y.ForeColor = System.Drawing.Color.Red
        Me.ComboBox5y.FormattingEnabled = True
        Me.ComboBox5y.Items.AddRange(New Object() {"100", "200", "300", "400", "500", "600"})
        Me.ComboBox5y.Location = New System.Drawing.Point(160, 85)
        Me.ComboBox5y.Name = "ComboBox5y"
        Me.ComboBox5y.Size = New System.Drawing.Size(62, 21)
        Me.ComboBox5y.TabIndex = 13
        Me.ComboBox5y.Text = "200"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 21)
        Me.Label7.TabIndex = 103
        Me.Label7.Text = "X:"
        '
        'ComboBox5x
        '
        Me.ComboBox5x.ForeColor = System.Drawing.Color.Red
        Me.ComboBox5x.FormattingEnabled = True
        Me.ComboBox5x.Items.AddRange(New Object() {"10", "50", "100", "150", "200", "300"})
        Me.ComboBox5x.Location = New System.Drawing.Point(50, 85)
        Me.ComboBox5x.Name = "ComboBox5x"
        Me.ComboBox5x.Size = New System.Drawing.Size(62, 21)
        Me.ComboBox5x.TabIndex = 12
        Me.ComboBox5x.Text = "10"
        '
        'CheckBox5
        '
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(15, 60)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(230, 21)
        Me.CheckBox5.TabIndex = 11
        Me.CheckBox5.Text = "Posición de la barra de carga:"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(240, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 21)
        Me.Label5.TabIndex = 100
        Me.Label5.Text = "W:"
        '
        'ComboBox4w
        '
        Me.ComboBox4w.ForeColor = System.Drawing.Color.Red
        Me.ComboBox4w.FormattingEnabled = True
        Me.ComboBox4w.Items.AddRange(New Object() {"100", "200", "300", "400", "500", "600"})
        Me.ComboBox4w.Location = New System.Drawing.Point(270, 129)
        Me.ComboBox4w.Name = "ComboBox4w"
        Me.ComboBox4w.Size = New System.Drawing.Size(62, 21)
        Me.ComboBox4w.TabIndex = 8
        Me.ComboBox4w.Text = "600"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(130, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 21)
        Me.Label4.TabIndex = 98
        Me.Label4.Text = "Y:"
        '
        'ComboBox4y
        '
        Me.ComboBox4y.ForeColor = System.Drawing.Color.Red
        Me.ComboBox4y.FormattingEnabled = True
        Me.ComboBox4y.Items.AddRange(New Object() {"100", "200", "300", "400", "500", "600"})
        Me.ComboBox4y.Location = New System.Drawing.Point(160, 129)
        Me.ComboBox4y.Name = "ComboBox4y"
        Me.ComboBox4y.Size = New System.Drawing.Size(62, 21)
        Me.ComboBox4y.TabIndex = 7
        Me.ComboBox4y.Text = "400"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 21)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "X:"
        '
        'ComboBox4x
        '
        Me.ComboBox4x.ForeColor = System.Drawing.Color.Red
        Me.ComboBox4x.FormattingEnabled = True
        Me.ComboBox4x.Items.AddRange(New Object() {"50", "100", "150", "200", "250", "300"})
        Me.ComboBox4x.Location = New System.Drawing.Point(50, 129)
        Me.ComboBox4x.Name = "ComboBox4x"
        Me.ComboBox4x.Size = New System.Drawing.Size(62, 21)
        Me.ComboBox4x.TabIndex = 6
        Me.ComboBox4x.Text = "100"
        '
        'CheckBox4
        '
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(15, 104)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(204, 21)
        Me.CheckBox4.TabIndex = 5
        Me.CheckBox4.Text = "Posición del texto de carga:"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.ForeColor = System.Drawing.Color.Red
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(225, 64)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(126, 21)
        Me.ComboBox3.TabIndex = 4
        Me.ComboBox3.Text = "Azul marino"
        '
        'CheckBox3
        '
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(15, 64)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(204, 21)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Text = "Color de la fuente de carga"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.ForeColor = System.Drawing.Color.Red
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(242, 24)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(109, 21)
        Me.ComboBox2.TabIndex = 2
        Me.ComboBox2.Text = "Centro"
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(15, 19)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(221, 36)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Alineación de texto durante la carga"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1n
        '
        Me.CheckBox1n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1n.Location = New System.Drawing.Point(307, 27)
        Me.CheckBox1n.Name = "CheckBox1n"
        Me.CheckBox1n.Size = New System.Drawing.Size(44, 21)
        Me.CheckBox1n.TabIndex = 10
        Me.CheckBox1n.Text = "No"
        Me.CheckBox1n.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(195, 21)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Mostrar la barra de carga"
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(242, 27)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(66, 21)
        Me.CheckBox1.TabIndex = 9
        Me.CheckBox1.Text = "Sí"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComboBox8
        '
        Me.ComboBox8.AutoCompleteCustomSource.AddRange(New String() {"!aliases", "A3502", "A4301", "acer c500", "acer n35 handheld", "acer n35", "acer n300", "acer_d100", "acer_d100_series", "airis_t930", "airis_t940", "airist945", "ALIAS_AIRIST482", "alias_amcor_centrality", "alias_amcor_intel", "Alias_Asus_A696", "alias_dotel", "ALIAS_Fuji_T830", "alias_hp_ipaq_610", "alias_hp_ipaq_910", "alias_HP_iPAQ_rw6815", "alias_ingram", "alias_mdppc200", "alias_oscar200", "alias_pearl", "alias_ramar", "alias_samsung_yp", "alias_samsung_yp-n1", "alias_samsung_yp-n2", "alias_silver_4000", "alias_silver_4200", "ALIAS_XPERIA", "alpine_k2", "altina_a660", "altina_a680", "altina_a700", "altina_a800", "altina_a900", "altina_a1500", "altina_a8010", "altina_an900t", "anubis", "aquarius", "arte10000", "asbis_ms5651", "asbis_ms5654", "asbis_ms5654bt", "asus8_barcelona", "asus8_dover", "asus8_r610", "asus8_york2", "asus8_york", "asus a63x", "asus a639", "asus aries5", "asus asgm5", "asus cannes", "asus galaxy3", "asus galaxy5", "ASUS GalaxyMini2", "asus gm2", "ASUS P320", "asus p526", "asus p527", "asus p535", "asus p750", "asus R700", "asus", "ATHE100", "ATHE400", "avics2", "becker_7827", "becker_emu", "becker_Z013", "becker_Z112", "becker_Z113", "becker_Z116", "becker_Z203", "becker_Z204", "becker_Z205", "becker_Z213", "becker_Z215", "becker_Z217", "becker_Z301", "becker_Z302", "birmingham", "blackbox1", "blackbox", "blackbox_rc2", "blaupunkt luca", "blaupunkt_tp100", "blaupunkt_tp110", "blaupunkt_tp300", "btx350", "btx430", "carpointa1000", "cartrek600", "centrality communications", "compaq ipaq h36", "compaq ipaq h38", "compaq ipaq h39", "cp2440", "default", "dell axim x5", "dell axim x30", "Dell_Axim_X51v", "dotel navigation platform", "dreimgo210", "dsltec_p3600", "elentec_navi", "elf010000", "eten_x800", "Fortuna_C350", "fujitsu siemens computers pocket loox 5", "fujitsu siemens computers pocket loox 5xx", "fujitsu siemens computers pocket loox 8xx", "fujitsu siemens computers pocket loox 720", "g50v04", "g50v52", "garmin ique m5", "generic_device", "gigabyte_gsmart", "gps550", "gps9100", "gpstech4_3", "gpstech5", "hanli", "harman510", "harman810", "harman910", "harman", "hatchback", "herm200", "herm300", "holux gpsmile 60", "holux_nav61", "hp ipaq h19", "hp ipaq h22", "hp ipaq h41", "hp ipaq h4150", "hp ipaq hw65", "hp ipaq hx19", "hp ipaq hx21", "hp ipaq hx24", "hp ipaq hx27", "hp ipaq hx47", "hp ipaq hx2410", "hp ipaq rx19", "hp ipaq rx37", "hp ipaq rz17", "hp_ipaq_110", "hp_ipaq_210", "HP_iPAQ_Business_Navigator_600", "hp_ipaq_rw8615", "hp_ipaq_rx5940", "hp_sagan", "HTC Touch Diamond P3700", "HTC Touch Pro T7272", "htc", "hyundai_lcd_accura4310", "hyundai_lcd_accura7010", "i.mx21 ads", "igoc310", "i-mate pda-n", "iphone", "jigatek335a", "kaiser", "krs", "lan-s360", "lcp_NavGear_35K", "lcp_NavGear_43J", "limo_emu", "limuzin", "lion - bluemedia", "logicgear_xl3405tb", "logicgear_xl4432nn", "logicgear_xl4432tb", "logicgear_xl7400nn", "logicgear_xl7400tb", "longhorn_gogo800", "longhorn_gogo852", "longhorn_gogo900", "longhorn_gogo902", "M700V05", "m700v05_1", "M750V06", "M800V02", "M810V06", "mag gp110", "mag gp1020", "magellan43xx", "maggs4317", "malata_gps", "malata_pg", "mango_magic377", "mappy 1010", "maptrax_350", "maptrax_353", "maptrax_430", "maptrax_436", "mdpna350", "meco_m56_5", "meco_m66_5", "mesada2443", "mesada_av80r", "mforus navigation system mf_303n", "mingshang7", "mingshang35", "mio136", "mio169", "mio268", "mio269", "mio3200go", "mio a201", "mioa501", "mioa701", "mioa702", "mioc210", "mioc220", "mioc230", "mioc250", "mioc310", "mioc320", "mioc510", "mioc620", "mioc710", "mioc715", "mioc810", "mioh610", "miop550", "miop560", "mitac, mio digiwalker", "motorola", "msi", "msi_ms5651", "msi_ms5654", "msi_old", "MTX7100", "MTX7300", "myguide3100", "myguide3218", "myguide3300", "myguide4228", "myguide 1500", "myguide 2000", "myguide", "myguide_1500", "myguide_2000", "myguide_PAPA-Generic", "myguide_PDA", "n10_ulcp", "navon_N260", "navon_N470", "navon_N480", "navon_N560", "navon_N650", "navon_N660", "navon_N750", "NavSat-G42IPV", "Neptune_WM6_Series", "nextar_a5", "nextar_a7", "nextar_m3", "nextar_me", "nextar_me-yf", "nextar_q4", "nextar_q4-lt", "nextar_q4-md", "nextar_x3-2", "ngailikDVD_GPS7020N", "ngailikDVD_GPS7102", "ngailikDVD_GPS7103", "niki100", "novogo", "npn1", "nvtra", "nvx200", "nvx208", "nvx225", "nvx228", "nvx508", "packardbell gps", "palm treo 700", "palm treo", "pand100", "pc_emu", "pearl_35", "pearl_43", "pearl_gps35js", "pearl_gps43vt", "pg_63512_malata", "pg_63522_malata", "pg_64305_malata", "pg_73502_malata", "pg_74303_malata", "pg_84302_malata", "ph10b", "ph20b", "PHAR10000", "philips1", "phillar", "pioneer746ew", "pioneer746uc", "pioneer749ew", "pioneer749uc", "pioneer avic-f500ew", "pioneer avic-f500uc", "pioneer avic-f900ew", "pioneer avic-f900uc", "pm10a", "PM10C", "pna_clarion8", "pocket loox", "polaris", "psp", "psp_emu", "pu10", "quanta", "ramar6040", "ramar 4310", "ramar 6027bt", "ramar 6088", "routonp607", "routonp628", "RwnTC7", "samsung electronics", "samsung_electronics", "samsung_n2", "SEDN100", "SGH-I780", "SGH-i900", "siemssen 3508", "silverguide4000", "t43", "takaragpv1004", "telesystem 9025", "telesystem 90232", "telesystem_4300", "telesystem_8410", "telesystem_8510", "telesystem_90251", "tempo_4300", "Toshiba Corporation", "toshiba e800", "Toshiba G810", "toshiba_g910", "trin100", "vn900", "wistron gc320", "WISTRON_GC450", "WISTRON_GC550", "wondeproud", "X500+V03", "X500V03", "X600V01", "X600V02", "X610V01", "X650V01", "X800V03", "xy6880_highres", "xy6880_lowres", "yakumo", "YE_GA_4624", "yf17s", "yf_32C", "yf_66C", "yf_71C1", "zenec_mc292", "zenec_mc2000", "zenec_nc510"})
        Me.ComboBox8.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox8.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox8.ForeColor = System.Drawing.Color.Green
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"!aliases", "A3502", "A4301", "acer c500", "acer n35 handheld", "acer n35", "acer n300", "acer_d100", "acer_d100_series", "airis_t930", "airis_t940", "airist945", "ALIAS_AIRIST482", "alias_amcor_centrality", "alias_amcor_intel", "Alias_Asus_A696", "alias_dotel", "ALIAS_Fuji_T830", "alias_hp_ipaq_610", "alias_hp_ipaq_910", "alias_HP_iPAQ_rw6815", "alias_ingram", "alias_mdppc200", "alias_oscar200", "alias_pearl", "alias_ramar", "alias_samsung_yp", "alias_samsung_yp-n1", "alias_samsung_yp-n2", "alias_silver_4000", "alias_silver_4200", "ALIAS_XPERIA", "alpine_k2", "altina_a660", "altina_a680", "altina_a700", "altina_a800", "altina_a900", "altina_a1500", "altina_a8010", "altina_an900t", "anubis", "aquarius", "arte10000", "asbis_ms5651", "asbis_ms5654", "asbis_ms5654bt", "asus8_barcelona", "asus8_dover", "asus8_r610", "asus8_york2", "asus8_york", "asus a63x", "asus a639", "asus aries5", "asus asgm5", "asus cannes", "asus galaxy3", "asus galaxy5", "ASUS GalaxyMini2", "asus gm2", "ASUS P320", "asus p526", "asus p527", "asus p535", "asus p750", "asus R700", "asus", "ATHE100", "ATHE400", "avics2", "becker_7827", "becker_emu", "becker_Z013", "becker_Z112", "becker_Z113", "becker_Z116", "becker_Z203", "becker_Z204", "becker_Z205", "becker_Z213", "becker_Z215", "becker_Z217", "becker_Z301", "becker_Z302", "birmingham", "blackbox1", "blackbox", "blackbox_rc2", "blaupunkt luca", "blaupunkt_tp100", "blaupunkt_tp110", "blaupunkt_tp300", "btx350", "btx430", "carpointa1000", "cartrek600", "centrality communications", "compaq ipaq h36", "compaq ipaq h38", "compaq ipaq h39", "cp2440", "default", "dell axim x5", "dell axim x30", "Dell_Axim_X51v", "dotel navigation platform", "dreimgo210", "dsltec_p3600", "elentec_navi", "elf010000", "eten_x800", "Fortuna_C350", "fujitsu siemens computers pocket loox 5", "fujitsu siemens computers pocket loox 5xx", "fujitsu siemens computers pocket loox 8xx", "fujitsu siemens computers pocket loox 720", "g50v04", "g50v52", "garmin ique m5", "generic_device", "gigabyte_gsmart", "gps550", "gps9100", "gpstech4_3", "gpstech5", "hanli", "harman510", "harman810", "harman910", "harman", "hatchback", "herm200", "herm300", "holux gpsmile 60", "holux_nav61", "hp ipaq h19", "hp ipaq h22", "hp ipaq h41", "hp ipaq h4150", "hp ipaq hw65", "hp ipaq hx19", "hp ipaq hx21", "hp ipaq hx24", "hp ipaq hx27", "hp ipaq hx47", "hp ipaq hx2410", "hp ipaq rx19", "hp ipaq rx37", "hp ipaq rz17", "hp_ipaq_110", "hp_ipaq_210", "HP_iPAQ_Business_Navigator_600", "hp_ipaq_rw8615", "hp_ipaq_rx5940", "hp_sagan", "HTC Touch Diamond P3700", "HTC Touch Pro T7272", "htc", "hyundai_lcd_accura4310", "hyundai_lcd_accura7010", "i.mx21 ads", "igoc310", "i-mate pda-n", "iphone", "jigatek335a", "kaiser", "krs", "lan-s360", "lcp_NavGear_35K", "lcp_NavGear_43J", "limo_emu", "limuzin", "lion - bluemedia", "logicgear_xl3405tb", "logicgear_xl4432nn", "logicgear_xl4432tb", "logicgear_xl7400nn", "logicgear_xl7400tb", "longhorn_gogo800", "longhorn_gogo852", "longhorn_gogo900", "longhorn_gogo902", "M700V05", "m700v05_1", "M750V06", "M800V02", "M810V06", "mag gp110", "mag gp1020", "magellan43xx", "maggs4317", "malata_gps", "malata_pg", "mango_magic377", "mappy 1010", "maptrax_350", "maptrax_353", "maptrax_430", "maptrax_436", "mdpna350", "meco_m56_5", "meco_m66_5", "mesada2443", "mesada_av80r", "mforus navigation system mf_303n", "mingshang7", "mingshang35", "mio136", "mio169", "mio268", "mio269", "mio3200go", "mio a201", "mioa501", "mioa701", "mioa702", "mioc210", "mioc220", "mioc230", "mioc250", "mioc310", "mioc320", "mioc510", "mioc620", "mioc710", "mioc715", "mioc810", "mioh610", "miop550", "miop560", "mitac, mio digiwalker", "motorola", "msi", "msi_ms5651", "msi_ms5654", "msi_old", "MTX7100", "MTX7300", "myguide3100", "myguide3218", "myguide3300", "myguide4228", "myguide 1500", "myguide 2000", "myguide", "myguide_1500", "myguide_2000", "myguide_PAPA-Generic", "myguide_PDA", "n10_ulcp", "navon_N260", "navon_N470", "navon_N480", "navon_N560", "navon_N650", "navon_N660", "navon_N750", "NavSat-G42IPV", "Neptune_WM6_Series", "nextar_a5", "nextar_a7", "nextar_m3", "nextar_me", "nextar_me-yf", "nextar_q4", "nextar_q4-lt", "nextar_q4-md", "nextar_x3-2", "ngailikDVD_GPS7020N", "ngailikDVD_GPS7102", "ngailikDVD_GPS7103", "niki100", "novogo", "npn1", "nvtra", "nvx200", "nvx208", "nvx225", "nvx228", "nvx508", "packardbell gps", "palm treo 700", "palm treo", "pand100", "pc_emu", "pearl_35", "pearl_43", "pearl_gps35js", "pearl_gps43vt", "pg_63512_malata", "pg_63522_malata", "pg_64305_malata", "pg_73502_malata", "pg_74303_malata", "pg_84302_malata", "ph10b", "ph20b", "PHAR10000", "philips1", "phillar", "pioneer746ew", "pioneer746uc", "pioneer749ew", "pioneer749uc", "pioneer avic-f500ew", "pioneer avic-f500uc", "pioneer avic-f900ew", "pioneer avic-f900uc", "pm10a", "PM10C", "pna_clarion8", "pocket loox", "polaris", "psp", "psp_emu", "pu10", "quanta", "ramar6040", "ramar 4310", "ramar 6027bt", "ramar 6088", "routonp607", "routonp628", "RwnTC7", "samsung electronics", "samsung_electronics", "samsung_n2", "SEDN100", "SGH-I780", "SGH-i900", "siemssen 3508", "silverguide4000", "t43", "takaragpv1004", "telesystem 9025", "telesystem 90232", "telesystem_4300", "telesystem_8410", "telesystem_8510", "telesystem_90251", "tempo_4300", "Toshiba Corporation", "toshiba e800", "Toshiba G810", "toshiba_g910", "trin100", "vn900", "wistron gc320", "WISTRON_GC450", "WISTRON_GC550", "wondeproud", "X500+V03", "X500V03", "X600V01", "X600V02", "X610V01", "X650V01", "X800V03", "xy6880_highres", "xy6880_lowres", "yakumo", "YE_GA_4624", "yf17s", "yf_32C", "yf_66C", "yf_71C1", "zenec_mc292", "zenec_mc2000", "zenec_nc510"})
        Me.ComboBox8.Location = New System.Drawing.Point(120, 203)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(231, 21)
        Me.ComboBox8.TabIndex = 19
        '
        'CheckBox8
        '
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8.Location = New System.Drawing.Point(15, 203)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(105, 21)
        Me.CheckBox8.TabIndex = 18
        Me.CheckBox8.Text = "Dispositivo"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox8)
        Me.GroupBox1.Controls.Add(Me.ComboBox5y)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.CheckBox8)
        Me.GroupBox1.Controls.Add(Me.ComboBox5x)
        Me.GroupBox1.Controls.Add(Me.CheckBox6n)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1n)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Green
        Me.GroupBox1.Location = New System.Drawing.Point(21, 203)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 241)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "iGO8 y Primo"
        '
        'ComboBox7
        '
        Me.ComboBox7.ForeColor = System.Drawing.Color.Green
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"12", "14", "16", "18", "20", "22", "24"})
        Me.ComboBox7.Location = New System.Drawing.Point(289, 163)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(62, 21)
        Me.ComboBox7.TabIndex = 17
        Me.ComboBox7.Text = "18"
        '
        'CheckBox7
        '
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(15, 163)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(218, 21)
        Me.CheckBox7.TabIndex = 16
        Me.CheckBox7.Text = "Tamaño de la fuente de carga"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6n
        '
        Me.CheckBox6n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6n.Location = New System.Drawing.Point(307, 123)
        Me.CheckBox6n.Name = "CheckBox6n"
        Me.CheckBox6n.Size = New System.Drawing.Size(44, 21)
        Me.CheckBox6n.TabIndex = 15
        Me.CheckBox6n.Text = "No"
        Me.CheckBox6n.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(242, 123)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(66, 21)
        Me.CheckBox6.TabIndex = 14
        Me.CheckBox6.Text = "Sí"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(15, 123)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(230, 21)
        Me.Label14.TabIndex = 84
        Me.Label14.Text = "Mostrar texto de carga del sistema"
        '
        'Iniciando
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 500)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Iniciando"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Iniciando iGO"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4x As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1n As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5y As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5x As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4w As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4y As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6n As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
