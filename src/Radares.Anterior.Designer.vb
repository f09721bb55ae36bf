<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Radares
    Inherits System.Windows.Forms.Form

    'Form remplaza a Dispose para limpiar la lista de componentes.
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Radares))
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox8n = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox7n = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox6n = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox0 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Location = New System.Drawing.Point(141, 371)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "Aceptar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox8n)
        Me.GroupBox2.Controls.Add(Me.CheckBox8)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.ComboBox10)
        Me.GroupBox2.Controls.Add(Me.CheckBox10)
        Me.GroupBox2.Controls.Add(Me.CheckBox7n)
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.CheckBox6n)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ComboBox9)
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ComboBox0)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox2.Location = New System.Drawing.Point(390, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(348, 376)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Primo"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox11)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox4.Location = New System.Drawing.Point(15, 291)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(317, 64)
        Me.GroupBox4.TabIndex = 26
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Configuración automática"
        '
        'CheckBox11
        '
        Me.CheckBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.Location = New System.Drawing.Point(15, 20)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(214, 29)
        Me.CheckBox11.TabIndex = 21
        Me.CheckBox11.Text = "Configurar todos los radares"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox8n
        '
        Me.CheckBox8n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8n.Location = New System.Drawing.Point(295, 170)
        Me.CheckBox8n.Name = "CheckBox8n"
        Me.CheckBox8n.Size = New System.Drawing.Size(46, 21)
        Me.CheckBox8n.TabIndex = 16
        Me.CheckBox8n.Text = "No"
        Me.CheckBox8n.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8.Location = New System.Drawing.Point(250, 170)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(39, 21)
        Me.CheckBox8.TabIndex = 15
        Me.CheckBox8.Text = "Sí"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 21)
        Me.Label3.TabIndex = 132
        Me.Label3.Text = "Aviso con repetición"
        '
        'ComboBox10
        '
        Me.ComboBox10.AutoCompleteCustomSource.AddRange(New String() {"!checkon", "!ding", "!ding_left", "!ding_right", "!ding_straight", "!disabled", "!invalid", "!key", "!key_release", "!mapclick", "!msgbox", "!nav_ding", "!nav_dingding", "!proxi", "!radio", "!success", "!vr_activate", "!vr_confirm", "!vr_deactivate", "!wheel", "!alert1", "!alert2", "!alert3", "!alert4", "!alert5", "!alert6", "!back", "!button", "!checkoff"})
        Me.ComboBox10.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox10.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox10.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"!alert1", "!alert2", "!alert3", "!alert4", "!alert5", "!alert6", "!back", "!button", "!checkoff", "!checkon", "!ding", "!ding_left", "!ding_right", "!ding_straight", "!disabled", "!invalid", "!key", "!key_release", "!mapclick", "!msgbox", "!nav_ding", "!nav_dingding", "!proxi", "!radio", "!success", "!vr_activate", "!vr_confirm", "!vr_deactivate", "!wheel"})
        Me.ComboBox10.Location = New System.Drawing.Point(165, 250)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(167, 21)
        Me.ComboBox10.TabIndex = 20
        Me.ComboBox10.Text = "!proxi"
        '
        'CheckBox10
        '
        Me.CheckBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.Location = New System.Drawing.Point(15, 250)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(137, 21)
        Me.CheckBox10.TabIndex = 19
        Me.CheckBox10.Text = "Sonido del pitido"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox7n
        '
        Me.CheckBox7n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7n.Location = New System.Drawing.Point(295, 130)
        Me.CheckBox7n.Name = "CheckBox7n"
        Me.CheckBox7n.Size = New System.Drawing.Size(46, 21)
        Me.CheckBox7n.TabIndex = 14
        Me.CheckBox7n.Text = "No"
        Me.CheckBox7n.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(250, 130)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(39, 21)
        Me.CheckBox7.TabIndex = 13
        Me.CheckBox7.Text = "Sí"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(221, 21)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "Aviso con pitido de aproximación"
        '
        'CheckBox6n
        '
        Me.CheckBox6n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6n.Location = New System.Drawing.Point(295, 90)
        Me.CheckBox6n.Name = "CheckBox6n"
        Me.CheckBox6n.Size = New System.Drawing.Size(46, 21)
        Me.CheckBox6n.TabIndex = 12
        Me.CheckBox6n.Text = "No"
        Me.CheckBox6n.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(250, 90)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(39, 21)
        Me.CheckBox6.TabIndex = 11
        Me.CheckBox6.Text = "Sí"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(187, 21)
        Me.Label4.TabIndex = 124
        Me.Label4.Text = "Anuncios de radar por voz"
        '
        'ComboBox9
        '
        Me.ComboBox9.AutoCompleteCustomSource.AddRange(New String() {"Radar fijo", "Radar camuflado", "Radar de semáforo", "Inicio de tramo controlado", "Radar de semáforo", "Radar de túnel", "Radar dudoso", "Posible control de alcoholemia", "Punto de circulación peligroso", "Panel informativo", "Radar fijo de velocidad variable", "Radar camuflado de velocidad variable"})
        Me.ComboBox9.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox9.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox9.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"Radar fijo", "Radar camuflado", "Radar de semáforo", "Inicio de tramo controlado", "Radar de semáforo", "Radar de túnel", "Radar dudoso", "Posible control de alcoholemia", "Punto de circulación peligroso", "Panel informativo", "Radar fijo de velocidad variable", "Radar camuflado de velocidad variable"})
        Me.ComboBox9.Location = New System.Drawing.Point(90, 210)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(241, 21)
        Me.ComboBox9.TabIndex = 18
        Me.ComboBox9.Text = "Radar fijo"
        '
        'CheckBox9
        '
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9.Location = New System.Drawing.Point(15, 210)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(63, 21)
        Me.CheckBox9.TabIndex = 17
        Me.CheckBox9.Text = "Aviso"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(15, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 20)
        Me.Label2.TabIndex = 119
        Me.Label2.Text = "Radar a editar"
        '
        'ComboBox0
        '
        Me.ComboBox0.AutoCompleteCustomSource.AddRange(New String() {"Radar fijo", "Radar camuflado", "Radar de semáforo", "Inicio de tramo controlado", "Radar semáforo", "Radar de túnel", "Radar dudoso", "Posible control de alcoholemia", "Punto de circulación peligroso", "Panel informativo", "Radar fijo de velocidad variable", "Radar camuflado de velocidad variable"})
        Me.ComboBox0.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox0.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox0.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox0.FormattingEnabled = True
        Me.ComboBox0.Items.AddRange(New Object() {"Radar fijo", "Radar camuflado", "Radar de semáforo", "Inicio de tramo controlado", "Radar semáforo", "Radar de túnel", "Radar dudoso", "Posible control de alcoholemia", "Punto de circulación peligroso", "Panel informativo", "Radar fijo de velocidad variable", "Radar camuflado de velocidad variable"})
        Me.ComboBox0.Location = New System.Drawing.Point(15, 50)
        Me.ComboBox0.Name = "ComboBox0"
        Me.ComboBox0.Size = New System.Drawing.Size(317, 24)
        Me.ComboBox0.TabIndex = 10
        Me.ComboBox0.Text = "Radar fijo"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Red
        Me.GroupBox1.Location = New System.Drawing.Point(24, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(348, 279)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "iGO8"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox5)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Red
        Me.GroupBox3.Location = New System.Drawing.Point(15, 179)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(304, 80)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Configuración automática"
        '
        'CheckBox5
        '
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(15, 20)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(284, 44)
        Me.CheckBox5.TabIndex = 9
        Me.CheckBox5.Text = "Avisos de radares en un solo sentido en Autopistas y Autovías"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.ForeColor = System.Drawing.Color.Red
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"10", "15"})
        Me.ComboBox4.Location = New System.Drawing.Point(260, 140)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox4.TabIndex = 8
        Me.ComboBox4.Text = "10"
        '
        'CheckBox4
        '
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(15, 135)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(239, 35)
        Me.CheckBox4.TabIndex = 7
        Me.CheckBox4.Text = "Distancia máxima del radar a la carretera"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.ForeColor = System.Drawing.Color.Red
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"300", "400", "500"})
        Me.ComboBox3.Location = New System.Drawing.Point(260, 100)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox3.TabIndex = 6
        Me.ComboBox3.Text = "400"
        '
        'CheckBox3
        '
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(15, 95)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(239, 35)
        Me.CheckBox3.TabIndex = 5
        Me.CheckBox3.Text = "Máxima búsqueda anticipada del radar"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.ForeColor = System.Drawing.Color.Red
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"150", "200", "250"})
        Me.ComboBox2.Location = New System.Drawing.Point(260, 60)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox2.TabIndex = 4
        Me.ComboBox2.Text = "200"
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(15, 50)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(239, 39)
        Me.CheckBox2.TabIndex = 3
        Me.CheckBox2.Text = "Distancia mínima de aviso del radar"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.ForeColor = System.Drawing.Color.Red
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"10", "15"})
        Me.ComboBox1.Location = New System.Drawing.Point(260, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.Text = "10"
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(15, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(244, 21)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Ángulo máximo de radar"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(39, 324)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(304, 39)
        Me.Label12.TabIndex = 81
        Me.Label12.Text = "Más opciones similares en las ventanas Advertencias y Sonidos"
        '
        'Radares
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(758, 426)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Radares"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Radares"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        ldr.a.load_resources(Me)
        ldr.b.load_resources(Me)
        ldr.c.load_resources(Me)
        ldr.d.load_resources(Me)

    End Sub
End Class
