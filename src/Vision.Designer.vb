<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Vision
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Vision))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox19n = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18n = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox0n = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBox0 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14n = New System.Windows.Forms.CheckBox()
        Me.CheckBox13n = New System.Windows.Forms.CheckBox()
        Me.CheckBox12n = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox0 = New System.Windows.Forms.ComboBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Location = New System.Drawing.Point(305, 500)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 41
        Me.Button2.Text = "Aceptar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox19n)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.CheckBox19)
        Me.GroupBox2.Controls.Add(Me.CheckBox18n)
        Me.GroupBox2.Controls.Add(Me.CheckBox18)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox14n)
        Me.GroupBox2.Controls.Add(Me.CheckBox13n)
        Me.GroupBox2.Controls.Add(Me.CheckBox12n)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ComboBox0)
        Me.GroupBox2.Controls.Add(Me.ComboBox17)
        Me.GroupBox2.Controls.Add(Me.CheckBox17)
        Me.GroupBox2.Controls.Add(Me.ComboBox16)
        Me.GroupBox2.Controls.Add(Me.CheckBox16)
        Me.GroupBox2.Controls.Add(Me.ComboBox15)
        Me.GroupBox2.Controls.Add(Me.CheckBox15)
        Me.GroupBox2.Controls.Add(Me.CheckBox14)
        Me.GroupBox2.Controls.Add(Me.CheckBox13)
        Me.GroupBox2.Controls.Add(Me.CheckBox12)
        Me.GroupBox2.Controls.Add(Me.ComboBox11)
        Me.GroupBox2.Controls.Add(Me.CheckBox11)
        Me.GroupBox2.Controls.Add(Me.ComboBox10)
        Me.GroupBox2.Controls.Add(Me.CheckBox10)
        Me.GroupBox2.Controls.Add(Me.ComboBox9)
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Controls.Add(Me.ComboBox7)
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.ComboBox8)
        Me.GroupBox2.Controls.Add(Me.CheckBox8)
        Me.GroupBox2.Controls.Add(Me.ComboBox6)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.ComboBox5)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.ComboBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox2.Location = New System.Drawing.Point(21, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(662, 450)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Primo"
        '
        'CheckBox19n
        '
        Me.CheckBox19n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox19n.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox19n.Location = New System.Drawing.Point(587, 174)
        Me.CheckBox19n.Name = "CheckBox19n"
        Me.CheckBox19n.Size = New System.Drawing.Size(53, 21)
        Me.CheckBox19n.TabIndex = 38
        Me.CheckBox19n.Text = "No"
        Me.CheckBox19n.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(339, 174)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 21)
        Me.Label7.TabIndex = 128
        Me.Label7.Text = "Zoom en las rotondas"
        '
        'CheckBox19
        '
        Me.CheckBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox19.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox19.Location = New System.Drawing.Point(533, 174)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(40, 21)
        Me.CheckBox19.TabIndex = 37
        Me.CheckBox19.Text = "Sí"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox18n
        '
        Me.CheckBox18n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox18n.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox18n.Location = New System.Drawing.Point(587, 147)
        Me.CheckBox18n.Name = "CheckBox18n"
        Me.CheckBox18n.Size = New System.Drawing.Size(53, 21)
        Me.CheckBox18n.TabIndex = 36
        Me.CheckBox18n.Text = "No"
        Me.CheckBox18n.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox18.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox18.Location = New System.Drawing.Point(533, 147)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(40, 21)
        Me.CheckBox18.TabIndex = 35
        Me.CheckBox18.Text = "Sí"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox0n)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.CheckBox0)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox3.Location = New System.Drawing.Point(329, 235)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(316, 149)
        Me.GroupBox3.TabIndex = 42
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Configuración automática"
        '
        'CheckBox0n
        '
        Me.CheckBox0n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox0n.Location = New System.Drawing.Point(17, 100)
        Me.CheckBox0n.Name = "CheckBox0n"
        Me.CheckBox0n.Size = New System.Drawing.Size(296, 35)
        Me.CheckBox0n.TabIndex = 40
        Me.CheckBox0n.Text = "Resolución normal  480 x 272, 320 x 240, etc"
        Me.CheckBox0n.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(297, 43)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Configurar todas las cámaras para zoom inteligente y visión óptima:"
        '
        'CheckBox0
        '
        Me.CheckBox0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox0.Location = New System.Drawing.Point(17, 71)
        Me.CheckBox0.Name = "CheckBox0"
        Me.CheckBox0.Size = New System.Drawing.Size(217, 23)
        Me.CheckBox0.TabIndex = 39
        Me.CheckBox0.Text = "Alta Resolución 800 x 480"
        Me.CheckBox0.UseVisualStyleBackColor = True
        '
        'CheckBox14n
        '
        Me.CheckBox14n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14n.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox14n.Location = New System.Drawing.Point(587, 120)
        Me.CheckBox14n.Name = "CheckBox14n"
        Me.CheckBox14n.Size = New System.Drawing.Size(53, 21)
        Me.CheckBox14n.TabIndex = 34
        Me.CheckBox14n.Text = "No"
        Me.CheckBox14n.UseVisualStyleBackColor = True
        '
        'CheckBox13n
        '
        Me.CheckBox13n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13n.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox13n.Location = New System.Drawing.Point(587, 93)
        Me.CheckBox13n.Name = "CheckBox13n"
        Me.CheckBox13n.Size = New System.Drawing.Size(53, 21)
        Me.CheckBox13n.TabIndex = 32
        Me.CheckBox13n.Text = "No"
        Me.CheckBox13n.UseVisualStyleBackColor = True
        '
        'CheckBox12n
        '
        Me.CheckBox12n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12n.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox12n.Location = New System.Drawing.Point(587, 66)
        Me.CheckBox12n.Name = "CheckBox12n"
        Me.CheckBox12n.Size = New System.Drawing.Size(53, 21)
        Me.CheckBox12n.TabIndex = 30
        Me.CheckBox12n.Text = "No"
        Me.CheckBox12n.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Location = New System.Drawing.Point(339, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 21)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "Visión general habilitada"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Purple
        Me.Label3.Location = New System.Drawing.Point(339, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 21)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = "Velicidad del ángulo"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(339, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 21)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Velicidad del zoom"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(237, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 20)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Cámara a editar"
        '
        'ComboBox0
        '
        Me.ComboBox0.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox0.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox0.FormattingEnabled = True
        Me.ComboBox0.Items.AddRange(New Object() {"1", "11", "2", "21", "3", "31"})
        Me.ComboBox0.Location = New System.Drawing.Point(380, 14)
        Me.ComboBox0.Name = "ComboBox0"
        Me.ComboBox0.Size = New System.Drawing.Size(59, 26)
        Me.ComboBox0.TabIndex = 0
        Me.ComboBox0.Text = "1"
        '
        'ComboBox17
        '
        Me.ComboBox17.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"80"})
        Me.ComboBox17.Location = New System.Drawing.Point(241, 417)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox17.TabIndex = 28
        Me.ComboBox17.Text = "80"
        '
        'CheckBox17
        '
        Me.CheckBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox17.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox17.Location = New System.Drawing.Point(19, 417)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(216, 21)
        Me.CheckBox17.TabIndex = 27
        Me.CheckBox17.Text = "Ángulo de la visión general"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'ComboBox16
        '
        Me.ComboBox16.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"50", "500", "800", "1000"})
        Me.ComboBox16.Location = New System.Drawing.Point(241, 390)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox16.TabIndex = 26
        Me.ComboBox16.Text = "50"
        '
        'CheckBox16
        '
        Me.CheckBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox16.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox16.Location = New System.Drawing.Point(19, 390)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(216, 21)
        Me.CheckBox16.TabIndex = 25
        Me.CheckBox16.Text = "Zoom 3D de la visión general"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'ComboBox15
        '
        Me.ComboBox15.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"500", "3000"})
        Me.ComboBox15.Location = New System.Drawing.Point(241, 363)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox15.TabIndex = 24
        Me.ComboBox15.Text = "500"
        '
        'CheckBox15
        '
        Me.CheckBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox15.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox15.Location = New System.Drawing.Point(19, 363)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(216, 21)
        Me.CheckBox15.TabIndex = 23
        Me.CheckBox15.Text = "Distancia de la visión general"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox14.Location = New System.Drawing.Point(533, 120)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(40, 21)
        Me.CheckBox14.TabIndex = 33
        Me.CheckBox14.Text = "Sí"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox13.Location = New System.Drawing.Point(533, 93)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(40, 21)
        Me.CheckBox13.TabIndex = 31
        Me.CheckBox13.Text = "Sí"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox12.Location = New System.Drawing.Point(533, 66)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(40, 21)
        Me.CheckBox12.TabIndex = 29
        Me.CheckBox12.Text = "Sí"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'ComboBox11
        '
        Me.ComboBox11.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"43", "65"})
        Me.ComboBox11.Location = New System.Drawing.Point(241, 336)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox11.TabIndex = 22
        Me.ComboBox11.Text = "65"
        '
        'CheckBox11
        '
        Me.CheckBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox11.Location = New System.Drawing.Point(19, 336)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(216, 21)
        Me.CheckBox11.TabIndex = 21
        Me.CheckBox11.Text = "Desplazamiento del ángulo"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'ComboBox10
        '
        Me.ComboBox10.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"78", "80", "82"})
        Me.ComboBox10.Location = New System.Drawing.Point(241, 309)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox10.TabIndex = 20
        Me.ComboBox10.Text = "80"
        '
        'CheckBox10
        '
        Me.CheckBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox10.Location = New System.Drawing.Point(19, 309)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(178, 21)
        Me.CheckBox10.TabIndex = 19
        Me.CheckBox10.Text = "Ángulo por defecto"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'ComboBox9
        '
        Me.ComboBox9.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"45", "50"})
        Me.ComboBox9.Location = New System.Drawing.Point(241, 282)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox9.TabIndex = 18
        Me.ComboBox9.Text = "45"
        '
        'CheckBox9
        '
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox9.Location = New System.Drawing.Point(19, 282)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(162, 21)
        Me.CheckBox9.TabIndex = 17
        Me.CheckBox9.Text = "Zoom 3D por defecto"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'ComboBox7
        '
        Me.ComboBox7.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"65", "70", "75"})
        Me.ComboBox7.Location = New System.Drawing.Point(241, 228)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox7.TabIndex = 14
        Me.ComboBox7.Text = "70"
        '
        'CheckBox7
        '
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox7.Location = New System.Drawing.Point(19, 228)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(178, 21)
        Me.CheckBox7.TabIndex = 13
        Me.CheckBox7.Text = "Ángulo mínimo"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'ComboBox8
        '
        Me.ComboBox8.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"80", "82", "84"})
        Me.ComboBox8.Location = New System.Drawing.Point(241, 255)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox8.TabIndex = 16
        Me.ComboBox8.Text = "82"
        '
        'CheckBox8
        '
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox8.Location = New System.Drawing.Point(19, 255)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(178, 21)
        Me.CheckBox8.TabIndex = 15
        Me.CheckBox8.Text = "Ángulo máximo"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'ComboBox6
        '
        Me.ComboBox6.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"30", "40", "50", "60", "75", "85"})
        Me.ComboBox6.Location = New System.Drawing.Point(241, 201)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox6.TabIndex = 12
        Me.ComboBox6.Text = "60"
        '
        'CheckBox6
        '
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox6.Location = New System.Drawing.Point(19, 201)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(178, 21)
        Me.CheckBox6.TabIndex = 11
        Me.CheckBox6.Text = "Zoom máximo"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'ComboBox5
        '
        Me.ComboBox5.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"15", "20", "25", "30", "40", "50"})
        Me.ComboBox5.Location = New System.Drawing.Point(241, 174)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox5.TabIndex = 10
        Me.ComboBox5.Text = "25"
        '
        'CheckBox5
        '
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox5.Location = New System.Drawing.Point(19, 174)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(178, 21)
        Me.CheckBox5.TabIndex = 9
        Me.CheckBox5.Text = "Zoom mínimo"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"200", "300"})
        Me.ComboBox4.Location = New System.Drawing.Point(241, 147)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox4.TabIndex = 8
        Me.ComboBox4.Text = "300"
        '
        'CheckBox4
        '
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox4.Location = New System.Drawing.Point(19, 147)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(178, 21)
        Me.CheckBox4.TabIndex = 7
        Me.CheckBox4.Text = "Zoom en 2D por defecto"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"200", "300"})
        Me.ComboBox3.Location = New System.Drawing.Point(241, 120)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox3.TabIndex = 6
        Me.ComboBox3.Text = "200"
        '
        'CheckBox3
        '
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox3.Location = New System.Drawing.Point(19, 120)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(178, 21)
        Me.CheckBox3.TabIndex = 5
        Me.CheckBox3.Text = "Zoom máximo en 2D"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"40", "50", "60"})
        Me.ComboBox2.Location = New System.Drawing.Point(241, 93)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox2.TabIndex = 4
        Me.ComboBox2.Text = "50"
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox2.Location = New System.Drawing.Point(19, 93)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(178, 21)
        Me.CheckBox2.TabIndex = 3
        Me.CheckBox2.Text = "Zoom mínimo en 2D"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"200", "300", "400", "500"})
        Me.ComboBox1.Location = New System.Drawing.Point(241, 66)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.Text = "500"
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox1.Location = New System.Drawing.Point(19, 66)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(178, 21)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Distancia máxima"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Purple
        Me.Label6.Location = New System.Drawing.Point(339, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(185, 21)
        Me.Label6.TabIndex = 125
        Me.Label6.Text = "Zoom en las intersecciones"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(207, 476)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(302, 21)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "Más opciones similares en la ventana Mapa"
        '
        'Vision
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 537)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Vision"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vista (cámaras)"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        ldr.ResourceLoaderA.load_resources(Me)
        ldr.ResourceLoaderB.load_resources(Me)
        ldr.ResourceLoaderC.load_resources(Me)
        ldr.ResourceLoaderD.load_resources(Me)

    End Sub
End Class
