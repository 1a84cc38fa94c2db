<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ruta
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
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ruta))
            Me.Button2 = New System.Windows.Forms.Button
            Me.GroupBox2 = New System.Windows.Forms.GroupBox
            Me.ComboBox2 = New System.Windows.Forms.ComboBox
            Me.CheckBox2 = New System.Windows.Forms.CheckBox
            Me.ComboBox1 = New System.Windows.Forms.ComboBox
            Me.CheckBox1 = New System.Windows.Forms.CheckBox
            Me.GroupBox1 = New System.Windows.Forms.GroupBox
            Me.ComboBox5 = New System.Windows.Forms.ComboBox
            Me.ComboBox9 = New System.Windows.Forms.ComboBox
            Me.CheckBox9 = New System.Windows.Forms.CheckBox
            Me.ComboBox8 = New System.Windows.Forms.ComboBox
            Me.CheckBox8 = New System.Windows.Forms.CheckBox
            Me.ComboBox7 = New System.Windows.Forms.ComboBox
            Me.CheckBox7 = New System.Windows.Forms.CheckBox
            Me.ComboBox6 = New System.Windows.Forms.ComboBox
            Me.CheckBox6 = New System.Windows.Forms.CheckBox
            Me.Label20 = New System.Windows.Forms.Label
            Me.CheckBox4n = New System.Windows.Forms.CheckBox
            Me.CheckBox4 = New System.Windows.Forms.CheckBox
            Me.CheckBox5 = New System.Windows.Forms.CheckBox
            Me.GroupBox3 = New System.Windows.Forms.GroupBox
            Me.ComboBox3 = New System.Windows.Forms.ComboBox
            Me.CheckBox3 = New System.Windows.Forms.CheckBox
            Me.Label1 = New System.Windows.Forms.Label
            Me.GroupBox2.SuspendLayout()
            Me.GroupBox1.SuspendLayout()
            Me.GroupBox3.SuspendLayout()
            Me.SuspendLayout()
            '
            'Button2
            '
            Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Button2.ForeColor = System.Drawing.Color.Navy
            Me.Button2.Location = New System.Drawing.Point(143, 266)
            Me.Button2.Name = "Button2"
            Me.Button2.Size = New System.Drawing.Size(100, 28)
            Me.Button2.TabIndex = 18
            Me.Button2.Text = "Aceptar"
            Me.Button2.UseVisualStyleBackColor = True
            '
            'GroupBox2
            '
            Me.GroupBox2.Controls.Add(Me.ComboBox2)
            Me.GroupBox2.Controls.Add(Me.CheckBox2)
            Me.GroupBox2.Controls.Add(Me.ComboBox1)
            Me.GroupBox2.Controls.Add(Me.CheckBox1)
            Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GroupBox2.ForeColor = System.Drawing.Color.Red
            Me.GroupBox2.Location = New System.Drawing.Point(21, 22)
            Me.GroupBox2.Name = "GroupBox2"
            Me.GroupBox2.Size = New System.Drawing.Size(348, 96)
            Me.GroupBox2.TabIndex = 19
            Me.GroupBox2.TabStop = False
            Me.GroupBox2.Text = "iGO8"
            '
            'ComboBox2
            '
            Me.ComboBox2.ForeColor = System.Drawing.Color.Red
            Me.ComboBox2.FormattingEnabled = True
            Me.ComboBox2.Items.AddRange(New Object() {"0", "1"})
            Me.ComboBox2.Location = New System.Drawing.Point(270, 58)
            Me.ComboBox2.Name = "ComboBox2"
            Me.ComboBox2.Size = New System.Drawing.Size(72, 21)
            Me.ComboBox2.TabIndex = 3
            Me.ComboBox2.Text = "0"
            '
            'CheckBox2
            '
            Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CheckBox2.Location = New System.Drawing.Point(13, 57)
            Me.CheckBox2.Name = "CheckBox2"
            Me.CheckBox2.Size = New System.Drawing.Size(265, 21)
            Me.CheckBox2.TabIndex = 2
            Me.CheckBox2.Text = "Tipo de vehículo (0=Coche   1=Taxi)"
            Me.CheckBox2.UseVisualStyleBackColor = True
            '
            'ComboBox1
            '
            Me.ComboBox1.ForeColor = System.Drawing.Color.Red
            Me.ComboBox1.FormattingEnabled = True
            Me.ComboBox1.Location = New System.Drawing.Point(270, 20)
            Me.ComboBox1.Name = "ComboBox1"
            Me.ComboBox1.Size = New System.Drawing.Size(72, 21)
            Me.ComboBox1.TabIndex = 1
            Me.ComboBox1.Text = "RÁPIDO"
            '
            'CheckBox1
            '
            Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CheckBox1.Location = New System.Drawing.Point(13, 20)
            Me.CheckBox1.Name = "CheckBox1"
            Me.CheckBox1.Size = New System.Drawing.Size(117, 21)
            Me.CheckBox1.TabIndex = 0
            Me.CheckBox1.Text = "Tipo de ruta"
            Me.CheckBox1.UseVisualStyleBackColor = True
            '
            'GroupBox1
            '
            Me.GroupBox1.Controls.Add(Me.ComboBox5)
            Me.GroupBox1.Controls.Add(Me.ComboBox9)
            Me.GroupBox1.Controls.Add(Me.CheckBox9)
            Me.GroupBox1.Controls.Add(Me.ComboBox8)
            Me.GroupBox1.Controls.Add(Me.CheckBox8)
            Me.GroupBox1.Controls.Add(Me.ComboBox7)
            Me.GroupBox1.Controls.Add(Me.CheckBox7)
            Me.GroupBox1.Controls.Add(Me.ComboBox6)
            Me.GroupBox1.Controls.Add(Me.CheckBox6)
            Me.GroupBox1.Controls.Add(Me.CheckBox4n)
            Me.GroupBox1.Controls.Add(Me.CheckBox5)
            Me.GroupBox1.Controls.Add(Me.CheckBox4)
            Me.GroupBox1.Controls.Add(Me.Label20)
            Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GroupBox1.ForeColor = System.Drawing.Color.Purple
            Me.GroupBox1.Location = New System.Drawing.Point(389, 22)
            Me.GroupBox1.Name = "GroupBox1"
            Me.GroupBox1.Size = New System.Drawing.Size(348, 265)
            Me.GroupBox1.TabIndex = 21
            Me.GroupBox1.TabStop = False
            Me.GroupBox1.Text = "Primo"
            '
            'ComboBox5
            '
            Me.ComboBox5.ForeColor = System.Drawing.Color.Purple
            Me.ComboBox5.FormattingEnabled = True
            Me.ComboBox5.Items.AddRange(New Object() {"0", "100", "200", "300", "400", "500"})
            Me.ComboBox5.Location = New System.Drawing.Point(260, 67)
            Me.ComboBox5.Name = "ComboBox5"
            Me.ComboBox5.Size = New System.Drawing.Size(72, 21)
            Me.ComboBox5.TabIndex = 9
            Me.ComboBox5.Text = "100"
            '
            'ComboBox9
            '
            Me.ComboBox9.ForeColor = System.Drawing.Color.Purple
            Me.ComboBox9.FormattingEnabled = True
            Me.ComboBox9.Items.AddRange(New Object() {"10", "20", "30", "40"})
            Me.ComboBox9.Location = New System.Drawing.Point(260, 221)
            Me.ComboBox9.Name = "ComboBox9"
            Me.ComboBox9.Size = New System.Drawing.Size(72, 21)
            Me.ComboBox9.TabIndex = 17
            Me.ComboBox9.Text = "20"
            '
            'CheckBox9
            '
            Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CheckBox9.Location = New System.Drawing.Point(13, 221)
            Me.CheckBox9.Name = "CheckBox9"
            Me.CheckBox9.Size = New System.Drawing.Size(234, 21)
            Me.CheckBox9.TabIndex = 16
            Me.CheckBox9.Text = "Velocidad en vías sin asfaltar"
            Me.CheckBox9.UseVisualStyleBackColor = True
            '
            'ComboBox8
            '
            Me.ComboBox8.ForeColor = System.Drawing.Color.Purple
            Me.ComboBox8.FormattingEnabled = True
            Me.ComboBox8.Items.AddRange(New Object() {"80", "100", "120", "130"})
            Me.ComboBox8.Location = New System.Drawing.Point(260, 184)
            Me.ComboBox8.Name = "ComboBox8"
            Me.ComboBox8.Size = New System.Drawing.Size(72, 21)
            Me.ComboBox8.TabIndex = 15
            Me.ComboBox8.Text = "120"
            '
            'CheckBox8
            '
            Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CheckBox8.Location = New System.Drawing.Point(13, 184)
            Me.CheckBox8.Name = "CheckBox8"
            Me.CheckBox8.Size = New System.Drawing.Size(234, 21)
            Me.CheckBox8.TabIndex = 14
            Me.CheckBox8.Text = "Velocidad para motocicletas"
            Me.CheckBox8.UseVisualStyleBackColor = True
            '
            'ComboBox7
            '
            Me.ComboBox7.ForeColor = System.Drawing.Color.Purple
            Me.ComboBox7.FormattingEnabled = True
            Me.ComboBox7.Items.AddRange(New Object() {"60", "80", "90", "100", "110"})
            Me.ComboBox7.Location = New System.Drawing.Point(260, 147)
            Me.ComboBox7.Name = "ComboBox7"
            Me.ComboBox7.Size = New System.Drawing.Size(72, 21)
            Me.ComboBox7.TabIndex = 13
            Me.ComboBox7.Text = "110"
            '
            'CheckBox7
            '
            Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CheckBox7.Location = New System.Drawing.Point(13, 147)
            Me.CheckBox7.Name = "CheckBox7"
            Me.CheckBox7.Size = New System.Drawing.Size(234, 21)
            Me.CheckBox7.TabIndex = 12
            Me.CheckBox7.Text = "Velocidad para vehículo rápido"
            Me.CheckBox7.UseVisualStyleBackColor = True
            '
            'ComboBox6
            '
            Me.ComboBox6.ForeColor = System.Drawing.Color.Purple
            Me.ComboBox6.FormattingEnabled = True
            Me.ComboBox6.Items.AddRange(New Object() {"60", "80", "90", "100"})
            Me.ComboBox6.Location = New System.Drawing.Point(260, 110)
            Me.ComboBox6.Name = "ComboBox6"
            Me.ComboBox6.Size = New System.Drawing.Size(72, 21)
            Me.ComboBox6.TabIndex = 11
            Me.ComboBox6.Text = "90"
            '
            'CheckBox6
            '
            Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CheckBox6.Location = New System.Drawing.Point(13, 110)
            Me.CheckBox6.Name = "CheckBox6"
            Me.CheckBox6.Size = New System.Drawing.Size(234, 21)
            Me.CheckBox6.TabIndex = 10
            Me.CheckBox6.Text = "Velocidad para vehículo lento"
            Me.CheckBox6.UseVisualStyleBackColor = True
            '
            'Label20
            '
            Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label20.Location = New System.Drawing.Point(13, 20)
            Me.Label20.Name = "Label20"
            Me.Label20.Size = New System.Drawing.Size(221, 26)
            Me.Label20.TabIndex = 86
            Me.Label20.Text = "Desactivar advertencias tardías"
            '
            'CheckBox4n
            '
            Me.CheckBox4n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CheckBox4n.Location = New System.Drawing.Point(295, 20)
            Me.CheckBox4n.Name = "CheckBox4n"
            Me.CheckBox4n.Size = New System.Drawing.Size(49, 21)
            Me.CheckBox4n.TabIndex = 7
            Me.CheckBox4n.Text = "No"
            Me.CheckBox4n.UseVisualStyleBackColor = True
            '
            'CheckBox4
            '
            Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CheckBox4.Location = New System.Drawing.Point(240, 20)
            Me.CheckBox4.Name = "CheckBox4"
            Me.CheckBox4.Size = New System.Drawing.Size(56, 21)
            Me.CheckBox4.TabIndex = 6
            Me.CheckBox4.Text = "Sí"
            Me.CheckBox4.UseVisualStyleBackColor = True
            '
            'CheckBox5
            '
            Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CheckBox5.Location = New System.Drawing.Point(13, 50)
            Me.CheckBox5.Name = "CheckBox5"
            Me.CheckBox5.Size = New System.Drawing.Size(249, 58)
            Me.CheckBox5.TabIndex = 8
            Me.CheckBox5.Text = "Distancia mínima de las rutas procesadas en Km. (Ver apartado depuración)"
            Me.CheckBox5.UseVisualStyleBackColor = True
            '
            'GroupBox3
            '
            Me.GroupBox3.Controls.Add(Me.ComboBox3)
            Me.GroupBox3.Controls.Add(Me.CheckBox3)
            Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GroupBox3.ForeColor = System.Drawing.Color.Green
            Me.GroupBox3.Location = New System.Drawing.Point(21, 132)
            Me.GroupBox3.Name = "GroupBox3"
            Me.GroupBox3.Size = New System.Drawing.Size(348, 58)
            Me.GroupBox3.TabIndex = 20
            Me.GroupBox3.TabStop = False
            Me.GroupBox3.Text = "iGO8 y Primo"
            '
            'ComboBox3
            '
            Me.ComboBox3.ForeColor = System.Drawing.Color.Green
            Me.ComboBox3.FormattingEnabled = True
            Me.ComboBox3.Items.AddRange(New Object() {"85", "95", "100"})
            Me.ComboBox3.Location = New System.Drawing.Point(270, 21)
            Me.ComboBox3.Name = "ComboBox3"
            Me.ComboBox3.Size = New System.Drawing.Size(72, 21)
            Me.ComboBox3.TabIndex = 5
            Me.ComboBox3.Text = "100"
            '
            'CheckBox3
            '
            Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CheckBox3.Location = New System.Drawing.Point(13, 20)
            Me.CheckBox3.Name = "CheckBox3"
            Me.CheckBox3.Size = New System.Drawing.Size(148, 21)
            Me.CheckBox3.TabIndex = 4
            Me.CheckBox3.Text = "Corrección de ruta"
            Me.CheckBox3.UseVisualStyleBackColor = True
            '
            'Label1
            '
            Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label1.Location = New System.Drawing.Point(21, 206)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(348, 57)
            Me.Label1.TabIndex = 87
            Me.Label1.Text = "Si modificas algún comando de esta ventana, es recomendable eliminar el archivo r" & _
                "oute.dat. Antes haz una copia de seguridad."
            '
            'Ruta
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(759, 313)
            Me.Controls.Add(Me.Label1)
            Me.Controls.Add(Me.GroupBox3)
            Me.Controls.Add(Me.GroupBox1)
            Me.Controls.Add(Me.Button2)
            Me.Controls.Add(Me.GroupBox2)
            Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ForeColor = System.Drawing.Color.Navy
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.Name = "Ruta"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Ruta"
            Me.GroupBox2.ResumeLayout(False)
            Me.GroupBox1.ResumeLayout(False)
            Me.GroupBox3.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4n As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
  End Class
