<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sonido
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sonido))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CheckBox26n = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13n = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBox12n = New System.Windows.Forms.CheckBox()
        Me.CheckBox11n = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBox10n = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7n = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6n = New System.Windows.Forms.CheckBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2n = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1n = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Location = New System.Drawing.Point(139, 489)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 50
        Me.Button2.Text = "Aceptar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.CheckBox26n)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.CheckBox22)
        Me.GroupBox3.Controls.Add(Me.ComboBox14)
        Me.GroupBox3.Controls.Add(Me.CheckBox14)
        Me.GroupBox3.Controls.Add(Me.ComboBox15)
        Me.GroupBox3.Controls.Add(Me.CheckBox15)
        Me.GroupBox3.Controls.Add(Me.ComboBox20)
        Me.GroupBox3.Controls.Add(Me.CheckBox20)
        Me.GroupBox3.Controls.Add(Me.ComboBox19)
        Me.GroupBox3.Controls.Add(Me.ComboBox18)
        Me.GroupBox3.Controls.Add(Me.CheckBox18)
        Me.GroupBox3.Controls.Add(Me.CheckBox19)
        Me.GroupBox3.Controls.Add(Me.ComboBox17)
        Me.GroupBox3.Controls.Add(Me.ComboBox16)
        Me.GroupBox3.Controls.Add(Me.CheckBox16)
        Me.GroupBox3.Controls.Add(Me.CheckBox13n)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.CheckBox12n)
        Me.GroupBox3.Controls.Add(Me.CheckBox11n)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.CheckBox10n)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.CheckBox17)
        Me.GroupBox3.Controls.Add(Me.CheckBox26)
        Me.GroupBox3.Controls.Add(Me.CheckBox12)
        Me.GroupBox3.Controls.Add(Me.CheckBox13)
        Me.GroupBox3.Controls.Add(Me.CheckBox11)
        Me.GroupBox3.Controls.Add(Me.CheckBox10)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox3.Location = New System.Drawing.Point(395, 22)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(348, 515)
        Me.GroupBox3.TabIndex = 53
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Primo"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 171)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(217, 21)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "Habilitar voces viejas"
        '
        'CheckBox26n
        '
        Me.CheckBox26n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox26n.Location = New System.Drawing.Point(295, 171)
        Me.CheckBox26n.Name = "CheckBox26n"
        Me.CheckBox26n.Size = New System.Drawing.Size(49, 21)
        Me.CheckBox26n.TabIndex = 33
        Me.CheckBox26n.Text = "No"
        Me.CheckBox26n.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox26.Location = New System.Drawing.Point(240, 171)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(57, 21)
        Me.CheckBox26.TabIndex = 32
        Me.CheckBox26.Text = "Sí"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(217, 21)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Anunciar ""GPS desconectado"""
        '
        'CheckBox22
        '
        Me.CheckBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox22.Location = New System.Drawing.Point(16, 202)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(244, 21)
        Me.CheckBox22.TabIndex = 34
        Me.CheckBox22.Text = "Mayor volumen en las voces TTS"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'ComboBox14
        '
        Me.ComboBox14.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"1", "2"})
        Me.ComboBox14.Location = New System.Drawing.Point(253, 244)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox14.TabIndex = 37
        Me.ComboBox14.Text = "1"
        '
        'CheckBox14
        '
        Me.CheckBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14.Location = New System.Drawing.Point(16, 239)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(231, 36)
        Me.CheckBox14.TabIndex = 36
        Me.CheckBox14.Text = "Corregir demoras en voces TTS (1= un poco, 2= mucho)"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'ComboBox15
        '
        Me.ComboBox15.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"0", "150", "300", "450", "600", "750", "900"})
        Me.ComboBox15.Location = New System.Drawing.Point(253, 286)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox15.TabIndex = 39
        Me.ComboBox15.Text = "600"
        '
        'CheckBox15
        '
        Me.CheckBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox15.Location = New System.Drawing.Point(16, 281)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(231, 36)
        Me.CheckBox15.TabIndex = 38
        Me.CheckBox15.Text = "Tiempo (en milisegundos) entre instrucciones"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'ComboBox20
        '
        Me.ComboBox20.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {"0", "31", "63", "127", "255"})
        Me.ComboBox20.Location = New System.Drawing.Point(253, 474)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox20.TabIndex = 49
        Me.ComboBox20.Text = "255"
        '
        'CheckBox20
        '
        Me.CheckBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox20.Location = New System.Drawing.Point(16, 474)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(231, 21)
        Me.CheckBox20.TabIndex = 48
        Me.CheckBox20.Text = "Ajustar volumen de micrófono"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'ComboBox19
        '
        Me.ComboBox19.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {"0", "31", "63", "127", "255"})
        Me.ComboBox19.Location = New System.Drawing.Point(253, 437)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox19.TabIndex = 47
        Me.ComboBox19.Text = "255"
        '
        'ComboBox18
        '
        Me.ComboBox18.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"0", "31", "63", "127", "255"})
        Me.ComboBox18.Location = New System.Drawing.Point(253, 400)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox18.TabIndex = 45
        Me.ComboBox18.Text = "255"
        '
        'CheckBox18
        '
        Me.CheckBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox18.Location = New System.Drawing.Point(16, 400)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(231, 21)
        Me.CheckBox18.TabIndex = 44
        Me.CheckBox18.Text = "Ajustar volumen de alarmas"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox19.Location = New System.Drawing.Point(16, 437)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(231, 21)
        Me.CheckBox19.TabIndex = 46
        Me.CheckBox19.Text = "Ajustar volumen para efectos"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'ComboBox17
        '
        Me.ComboBox17.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"0", "31", "63", "127", "255"})
        Me.ComboBox17.Location = New System.Drawing.Point(253, 363)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox17.TabIndex = 43
        Me.ComboBox17.Text = "255"
        '
        'ComboBox16
        '
        Me.ComboBox16.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"0", "31", "63", "127", "255"})
        Me.ComboBox16.Location = New System.Drawing.Point(253, 326)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox16.TabIndex = 41
        Me.ComboBox16.Text = "255"
        '
        'CheckBox16
        '
        Me.CheckBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox16.Location = New System.Drawing.Point(16, 326)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(231, 21)
        Me.CheckBox16.TabIndex = 40
        Me.CheckBox16.Text = "Ajustar volumen de la voz guía"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12.Location = New System.Drawing.Point(240, 97)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(57, 21)
        Me.CheckBox12.TabIndex = 28
        Me.CheckBox12.Text = "Sí"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13n
        '
        Me.CheckBox13n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13n.Location = New System.Drawing.Point(295, 134)
        Me.CheckBox13n.Name = "CheckBox13n"
        Me.CheckBox13n.Size = New System.Drawing.Size(49, 21)
        Me.CheckBox13n.TabIndex = 31
        Me.CheckBox13n.Text = "No"
        Me.CheckBox13n.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(221, 24)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Anunciar ""Señal de GPS perdida"""
        '
        'CheckBox12n
        '
        Me.CheckBox12n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12n.Location = New System.Drawing.Point(295, 97)
        Me.CheckBox12n.Name = "CheckBox12n"
        Me.CheckBox12n.Size = New System.Drawing.Size(49, 21)
        Me.CheckBox12n.TabIndex = 29
        Me.CheckBox12n.Text = "No"
        Me.CheckBox12n.UseVisualStyleBackColor = True
        '
        'CheckBox11n
        '
        Me.CheckBox11n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11n.Location = New System.Drawing.Point(295, 60)
        Me.CheckBox11n.Name = "CheckBox11n"
        Me.CheckBox11n.Size = New System.Drawing.Size(49, 21)
        Me.CheckBox11n.TabIndex = 27
        Me.CheckBox11n.Text = "No"
        Me.CheckBox11n.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(221, 32)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Sin sonido en la barra de desplazamiento del menú"
        '
        'CheckBox10n
        '
        Me.CheckBox10n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10n.Location = New System.Drawing.Point(295, 23)
        Me.CheckBox10n.Name = "CheckBox10n"
        Me.CheckBox10n.Size = New System.Drawing.Size(49, 21)
        Me.CheckBox10n.TabIndex = 25
        Me.CheckBox10n.Text = "No"
        Me.CheckBox10n.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(221, 21)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Sin sonido en las teclas"
        '
        'CheckBox17
        '
        Me.CheckBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox17.Location = New System.Drawing.Point(16, 363)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(231, 21)
        Me.CheckBox17.TabIndex = 42
        Me.CheckBox17.Text = "Ajustar volumen voces TTS"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.Location = New System.Drawing.Point(240, 134)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(57, 21)
        Me.CheckBox13.TabIndex = 30
        Me.CheckBox13.Text = "Sí"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.Location = New System.Drawing.Point(240, 60)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(57, 21)
        Me.CheckBox11.TabIndex = 26
        Me.CheckBox11.Text = "Sí"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.Location = New System.Drawing.Point(240, 23)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(57, 21)
        Me.CheckBox10.TabIndex = 24
        Me.CheckBox10.Text = "Sí"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox9)
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Controls.Add(Me.CheckBox7n)
        Me.GroupBox2.Controls.Add(Me.ComboBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox6n)
        Me.GroupBox2.Controls.Add(Me.ComboBox8)
        Me.GroupBox2.Controls.Add(Me.CheckBox8)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Green
        Me.GroupBox2.Location = New System.Drawing.Point(27, 220)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(348, 223)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "iGO8 y Primo"
        '
        'ComboBox9
        '
        Me.ComboBox9.ForeColor = System.Drawing.Color.Green
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"80", "100", "120", "130", "150", "180"})
        Me.ComboBox9.Location = New System.Drawing.Point(250, 186)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox9.TabIndex = 19
        Me.ComboBox9.Text = "120"
        '
        'CheckBox9
        '
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9.Location = New System.Drawing.Point(13, 178)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(231, 35)
        Me.CheckBox9.TabIndex = 18
        Me.CheckBox9.Text = "Ajuste volumen dinámico  Velocidad máxima en Km/h"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox7n
        '
        Me.CheckBox7n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7n.Location = New System.Drawing.Point(295, 107)
        Me.CheckBox7n.Name = "CheckBox7n"
        Me.CheckBox7n.Size = New System.Drawing.Size(49, 21)
        Me.CheckBox7n.TabIndex = 15
        Me.CheckBox7n.Text = "No"
        Me.CheckBox7n.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(199, 21)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Volumen dinámico"
        '
        'ComboBox4
        '
        Me.ComboBox4.ForeColor = System.Drawing.Color.Green
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"0", "31", "63", "127", "255"})
        Me.ComboBox4.Location = New System.Drawing.Point(250, 30)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox4.TabIndex = 9
        Me.ComboBox4.Text = "255"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(229, 32)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Ding antes de cada instrucción de voz"
        '
        'CheckBox4
        '
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(13, 30)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(231, 24)
        Me.CheckBox4.TabIndex = 8
        Me.CheckBox4.Text = "Ajuste volumen maestro"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(240, 66)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox6.TabIndex = 12
        Me.CheckBox6.Text = "Sí"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(240, 107)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox7.TabIndex = 14
        Me.CheckBox7.Text = "Sí"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6n
        '
        Me.CheckBox6n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6n.Location = New System.Drawing.Point(295, 66)
        Me.CheckBox6n.Name = "CheckBox6n"
        Me.CheckBox6n.Size = New System.Drawing.Size(49, 21)
        Me.CheckBox6n.TabIndex = 13
        Me.CheckBox6n.Text = "No"
        Me.CheckBox6n.UseVisualStyleBackColor = True
        '
        'ComboBox8
        '
        Me.ComboBox8.ForeColor = System.Drawing.Color.Green
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"30", "50", "60", "80", "90"})
        Me.ComboBox8.Location = New System.Drawing.Point(250, 137)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox8.TabIndex = 17
        Me.ComboBox8.Text = "50"
        '
        'CheckBox8
        '
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8.Location = New System.Drawing.Point(13, 137)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(231, 35)
        Me.CheckBox8.TabIndex = 16
        Me.CheckBox8.Text = "Ajuste volumen dinámico  Velocidad mínima en Km/h"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox2n)
        Me.GroupBox1.Controls.Add(Me.CheckBox1n)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Red
        Me.GroupBox1.Location = New System.Drawing.Point(27, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(348, 174)
        Me.GroupBox1.TabIndex = 51
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "iGO8"
        '
        'CheckBox3
        '
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(13, 92)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(231, 40)
        Me.CheckBox3.TabIndex = 4
        Me.CheckBox3.Text = "Corregir voz entrecortada (en milisegundos)"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.ForeColor = System.Drawing.Color.Red
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"0", "100", "200", "300", "400"})
        Me.ComboBox3.Location = New System.Drawing.Point(250, 97)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox3.TabIndex = 5
        Me.ComboBox3.Text = "200"
        '
        'ComboBox5
        '
        Me.ComboBox5.ForeColor = System.Drawing.Color.Red
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"0", "15", "31", "47", "63"})
        Me.ComboBox5.Location = New System.Drawing.Point(250, 138)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox5.TabIndex = 7
        Me.ComboBox5.Text = "63"
        '
        'CheckBox5
        '
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(13, 138)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(231, 21)
        Me.CheckBox5.TabIndex = 6
        Me.CheckBox5.Text = "Ajuste volumen de la voz guía"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox2n
        '
        Me.CheckBox2n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2n.Location = New System.Drawing.Point(295, 60)
        Me.CheckBox2n.Name = "CheckBox2n"
        Me.CheckBox2n.Size = New System.Drawing.Size(49, 21)
        Me.CheckBox2n.TabIndex = 3
        Me.CheckBox2n.Text = "No"
        Me.CheckBox2n.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(220, 21)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Apagar volumen maestro (S.O.)"
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(240, 60)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "Sí"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1n
        '
        Me.CheckBox1n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1n.Location = New System.Drawing.Point(295, 23)
        Me.CheckBox1n.Name = "CheckBox1n"
        Me.CheckBox1n.Size = New System.Drawing.Size(49, 21)
        Me.CheckBox1n.TabIndex = 1
        Me.CheckBox1n.Text = "No"
        Me.CheckBox1n.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 21)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Sonido en las teclas"
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(240, 23)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Sí"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Sonido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 553)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Sonido"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sonido"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox13n As System.Windows.Forms.CheckBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents CheckBox12n As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox11n As System.Windows.Forms.CheckBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents CheckBox10n As System.Windows.Forms.CheckBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents CheckBox7n As System.Windows.Forms.CheckBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox6n As System.Windows.Forms.CheckBox
  Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
  Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents CheckBox2n As System.Windows.Forms.CheckBox
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox1n As System.Windows.Forms.CheckBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
  Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
  Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
  Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
  Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
  Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
  Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
  Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
  Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
  Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
  Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
  Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
  Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
  Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
  Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
  Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
  Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
  Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents CheckBox26n As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
End Class
