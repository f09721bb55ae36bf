<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rutas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rutas))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(400, 65)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 15)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "Carpeta Backup"
        '
        'ComboBox4
        '
        Me.ComboBox4.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "%SDCARD%", "Almacenamiento Interno\iGO8", "Almacenamiento Interno\iGO8_PRIMO", "Almacenamiento Interno\Primo", "Almacenamiento Interno", "Internal Storage\iGO8", "Internal Storage\iGO8_PRIMO", "Internal Storage\Primo", "Internal Storage", "SDMMC\iGO8", "SDMMC\iGO8_PRIMO", "SDMMC\Primo", "SDMMC", "Storage Card\iGO8", "Storage Card\iGO8_PRIMO", "Storage Card\Primo", "Storage Card", "StorageCard\iGO8", "StorageCard\iGO8_PRIMO", "StorageCard\Primo", "StorageCard", "Tarjeta de Almacenamiento\iGO8", "Tarjeta de Almacenamiento\iGO8_PRIMO", "Tarjeta de Almacenamiento\Primo", "Tarjeta de Almacenamiento", "NandFlash\iGO8", "NandFlash\iGO8_PRIMO", "NandFlash\Primo", "NandFlash", "ResidentFlash\iGO8", "ResidentFlash\iGO8_PRIMO", "ResidentFlash\Primo", "ResidentFlash", "Resident Flash\iGO8", "Resident Flash\iGO8_PRIMO", "Resident Flash\Primo", "Resident Flash", "My Flash Disk\iGO8", "My Flash Disk\iGO8_PRIMO", "My Flash Disk\Primo", "My Flash Disk", "Mi Memoria\iGO8", "Mi Memoria\iGO8_PRIMO", "Mi Memoria\Primo", "Mi Memoria"})
        Me.ComboBox4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.ForeColor = System.Drawing.Color.Green
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"", "%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "%SDCARD%", "\Almacenamiento Interno\iGO8", "\Almacenamiento Interno\iGO8_PRIMO", "\Almacenamiento Interno\Primo", "\Almacenamiento Interno", "\Internal Storage\iGO8", "\Internal Storage\iGO8_PRIMO", "\Internal Storage\Primo", "\Internal Storage", "\SDMMC\iGO8", "\SDMMC\iGO8_PRIMO", "\SDMMC\Primo", "\SDMMC", "\Storage Card\iGO8", "\Storage Card\iGO8_PRIMO", "\Storage Card\Primo", "\Storage Card", "\StorageCard\iGO8", "\StorageCard\iGO8_PRIMO", "\StorageCard\Primo", "\StorageCard", "\Tarjeta de Almacenamiento\iGO8", "\Tarjeta de Almacenamiento\iGO8_PRIMO", "\Tarjeta de Almacenamiento\Primo", "\Tarjeta de Almacenamiento", "\NandFlash\iGO8", "\NandFlash\iGO8_PRIMO", "\NandFlash\Primo", "\NandFlash", "\ResidentFlash\iGO8", "\ResidentFlash\iGO8_PRIMO", "\ResidentFlash\Primo", "\ResidentFlash", "\Resident Flash\iGO8", "\Resident Flash\iGO8_PRIMO", "\Resident Flash\Primo", "\Resident Flash", "\My Flash Disk\iGO8", "\My Flash Disk\iGO8_PRIMO", "\My Flash Disk\Primo", "\My Flash Disk", "\Mi Memoria\iGO8", "\Mi Memoria\iGO8_PRIMO", "\Mi Memoria\Primo", "\Mi Memoria"})
        Me.ComboBox4.Location = New System.Drawing.Point(400, 85)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox4.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.Location = New System.Drawing.Point(15, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(193, 15)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "Ruta carpetas Custom y Save"
        '
        'ComboBox3
        '
        Me.ComboBox3.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "%SDCARD%", "Almacenamiento Interno\iGO8", "Almacenamiento Interno\iGO8_PRIMO", "Almacenamiento Interno\Primo", "Almacenamiento Interno", "Internal Storage\iGO8", "Internal Storage\iGO8_PRIMO", "Internal Storage\Primo", "Internal Storage", "SDMMC\iGO8", "SDMMC\iGO8_PRIMO", "SDMMC\Primo", "SDMMC", "Storage Card\iGO8", "Storage Card\iGO8_PRIMO", "Storage Card\Primo", "Storage Card", "StorageCard\iGO8", "StorageCard\iGO8_PRIMO", "StorageCard\Primo", "StorageCard", "Tarjeta de Almacenamiento\iGO8", "Tarjeta de Almacenamiento\iGO8_PRIMO", "Tarjeta de Almacenamiento\Primo", "Tarjeta de Almacenamiento", "NandFlash\iGO8", "NandFlash\iGO8_PRIMO", "NandFlash\Primo", "NandFlash", "ResidentFlash\iGO8", "ResidentFlash\iGO8_PRIMO", "ResidentFlash\Primo", "ResidentFlash", "Resident Flash\iGO8", "Resident Flash\iGO8_PRIMO", "Resident Flash\Primo", "Resident Flash", "My Flash Disk\iGO8", "My Flash Disk\iGO8_PRIMO", "My Flash Disk\Primo", "My Flash Disk", "Mi Memoria\iGO8", "Mi Memoria\iGO8_PRIMO", "Mi Memoria\Primo", "Mi Memoria"})
        Me.ComboBox3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.ForeColor = System.Drawing.Color.Green
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"", "%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "%SDCARD%", "\Almacenamiento Interno\iGO8", "\Almacenamiento Interno\iGO8_PRIMO", "\Almacenamiento Interno\Primo", "\Almacenamiento Interno", "\Internal Storage\iGO8", "\Internal Storage\iGO8_PRIMO", "\Internal Storage\Primo", "\Internal Storage", "\SDMMC\iGO8", "\SDMMC\iGO8_PRIMO", "\SDMMC\Primo", "\SDMMC", "\Storage Card\iGO8", "\Storage Card\iGO8_PRIMO", "\Storage Card\Primo", "\Storage Card", "\StorageCard\iGO8", "\StorageCard\iGO8_PRIMO", "\StorageCard\Primo", "\StorageCard", "\Tarjeta de Almacenamiento\iGO8", "\Tarjeta de Almacenamiento\iGO8_PRIMO", "\Tarjeta de Almacenamiento\Primo", "\Tarjeta de Almacenamiento", "\NandFlash\iGO8", "\NandFlash\iGO8_PRIMO", "\NandFlash\Primo", "\NandFlash", "\ResidentFlash\iGO8", "\ResidentFlash\iGO8_PRIMO", "\ResidentFlash\Primo", "\ResidentFlash", "\Resident Flash\iGO8", "\Resident Flash\iGO8_PRIMO", "\Resident Flash\Primo", "\Resident Flash", "\My Flash Disk\iGO8", "\My Flash Disk\iGO8_PRIMO", "\My Flash Disk\Primo", "\My Flash Disk", "\Mi Memoria\iGO8", "\Mi Memoria\iGO8_PRIMO", "\Mi Memoria\Primo", "\Mi Memoria"})
        Me.ComboBox3.Location = New System.Drawing.Point(15, 85)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox3.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(400, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 15)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Ruta de la Carpeta Content"
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Content", "%SDCARD%\iGO8_PRIMO\Content", "%SDCARD%\Primo\Content", "%SDCARD%\Content", "Almacenamiento Interno\iGO8\Content", "Almacenamiento Interno\iGO8_PRIMO\Content", "Almacenamiento Interno\Primo\Content", "Almacenamiento Interno\Content", "Internal Storage\iGO8\Content", "Internal Storage\iGO8_PRIMO\Content", "Internal Storage\Primo\Content", "Internal Storage\Content", "SDMMC\iGO8\Content", "SDMMC\iGO8_PRIMO\Content", "SDMMC\Primo\Content", "SDMMC\Content", "Storage Card\iGO8\Content", "Storage Card\iGO8_PRIMO\Content", "Storage Card\Primo\Content", "Storage Card\Content", "StorageCard\iGO8\Content", "StorageCard\iGO8_PRIMO\Content", "StorageCard\Primo\Content", "StorageCard\Content", "Tarjeta de Almacenamiento\iGO8\Content", "Tarjeta de Almacenamiento\iGO8_PRIMO\Content", "Tarjeta de Almacenamiento\Primo\Content", "Tarjeta de Almacenamiento\Content", "NandFlash\iGO8\Content", "NandFlash\iGO8_PRIMO\Content", "NandFlash\Primo\Content", "NandFlash\Content", "ResidentFlash\iGO8\Content", "ResidentFlash\iGO8_PRIMO\Content", "ResidentFlash\Primo\Content", "ResidentFlash\Content", "Resident Flash\iGO8\Content", "Resident Flash\iGO8_PRIMO\Content", "Resident Flash\Primo\Content", "Resident Flash\Content", "My Flash Disk\iGO8\Content", "My Flash Disk\iGO8_PRIMO\Content", "My Flash Disk\Primo\Content", "My Flash Disk\Content", "Mi Memoria\iGO8\Content", "Mi Memoria\iGO8_PRIMO\Content", "Mi Memoria\Primo\Content", "Mi Memoria\Content"})
        Me.ComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.ForeColor = System.Drawing.Color.Green
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"", "%SDCARD%\iGO8\Content", "%SDCARD%\iGO8_PRIMO\Content", "%SDCARD%\Primo\Content", "%SDCARD%\Content", "\Almacenamiento Interno\iGO8\Content", "\Almacenamiento Interno\iGO8_PRIMO\Content", "\Almacenamiento Interno\Primo\Content", "\Almacenamiento Interno\Content", "\Internal Storage\iGO8\Content", "\Internal Storage\iGO8_PRIMO\Content", "\Internal Storage\Primo\Content", "\Internal Storage\Content", "\SDMMC\iGO8\Content", "\SDMMC\iGO8_PRIMO\Content", "\SDMMC\Primo\Content", "\SDMMC\Content", "\Storage Card\iGO8\Content", "\Storage Card\iGO8_PRIMO\Content", "\Storage Card\Primo\Content", "\Storage Card\Content", "\StorageCard\iGO8\Content", "\StorageCard\iGO8_PRIMO\Content", "\StorageCard\Primo\Content", "\StorageCard\Content", "\Tarjeta de Almacenamiento\iGO8\Content", "\Tarjeta de Almacenamiento\iGO8_PRIMO\Content", "\Tarjeta de Almacenamiento\Primo\Content", "\Tarjeta de Almacenamiento\Content", "\NandFlash\iGO8\Content", "\NandFlash\iGO8_PRIMO\Content", "\NandFlash\Primo\Content", "\NandFlash\Content", "\ResidentFlash\iGO8\Content", "\ResidentFlash\iGO8_PRIMO\Content", "\ResidentFlash\Primo\Content", "\ResidentFlash\Content", "\Resident Flash\iGO8\Content", "\Resident Flash\iGO8_PRIMO\Content", "\Resident Flash\Primo\Content", "\Resident Flash\Content", "\My Flash Disk\iGO8\Content", "\My Flash Disk\iGO8_PRIMO\Content", "\My Flash Disk\Primo\Content", "\My Flash Disk\Content", "\Mi Memoria\iGO8\Content", "\Mi Memoria\iGO8_PRIMO\Content", "\Mi Memoria\Primo\Content", "\Mi Memoria\Content"})
        Me.ComboBox2.Location = New System.Drawing.Point(400, 40)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox2.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(15, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 15)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Ruta del ejecutable del iGO"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteCustomSource.AddRange(New String() {"%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "Almacenamiento Interno\iGO8", "Almacenamiento Interno\iGO8_PRIMO", "Almacenamiento Interno\Primo", "Internal Storage\iGO8", "Internal Storage\iGO8_PRIMO", "Internal Storage\Primo", "SDMMC\iGO8", "SDMMC\iGO8_PRIMO", "SDMMC\Primo", "Storage Card\iGO8", "Storage Card\iGO8_PRIMO", "Storage Card\Primo", "StorageCard\iGO8", "StorageCard\iGO8_PRIMO", "StorageCard\Primo", "Tarjeta de Almacenamiento\iGO8", "Tarjeta de Almacenamiento\iGO8_PRIMO", "Tarjeta de Almacenamiento\Primo", "NandFlash\iGO8", "NandFlash\iGO8_PRIMO", "NandFlash\Primo", "ResidentFlash\iGO8", "ResidentFlash\iGO8_PRIMO", "ResidentFlash\Primo", "Resident Flash\iGO8", "Resident Flash\iGO8_PRIMO", "Resident Flash\Primo", "My Flash Disk\iGO8", "My Flash Disk\iGO8_PRIMO", "My Flash Disk\Primo", "Mi Memoria\iGO8", "Mi Memoria\iGO8_PRIMO", "Mi Memoria\Primo"})
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Green
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"", "%SDCARD%\iGO8", "%SDCARD%\iGO8_PRIMO", "%SDCARD%\Primo", "\Almacenamiento Interno\iGO8", "\Almacenamiento Interno\iGO8_PRIMO", "\Almacenamiento Interno\Primo", "\Internal Storage\iGO8", "\Internal Storage\iGO8_PRIMO", "\Internal Storage\Primo", "\SDMMC\iGO8", "\SDMMC\iGO8_PRIMO", "\SDMMC\Primo", "\Storage Card\iGO8", "\Storage Card\iGO8_PRIMO", "\Storage Card\Primo", "\StorageCard\iGO8", "\StorageCard\iGO8_PRIMO", "\StorageCard\Primo", "\Tarjeta de Almacenamiento\iGO8", "\Tarjeta de Almacenamiento\iGO8_PRIMO", "\Tarjeta de Almacenamiento\Primo", "\NandFlash\iGO8", "\NandFlash\iGO8_PRIMO", "\NandFlash\Primo", "\ResidentFlash\iGO8", "\ResidentFlash\iGO8_PRIMO", "\ResidentFlash\Primo", "\Resident Flash\iGO8", "\Resident Flash\iGO8_PRIMO", "\Resident Flash\Primo", "\My Flash Disk\iGO8", "\My Flash Disk\iGO8_PRIMO", "\My Flash Disk\Primo", "\Mi Memoria\iGO8", "\Mi Memoria\iGO8_PRIMO", "\Mi Memoria\Primo"})
        Me.ComboBox1.Location = New System.Drawing.Point(15, 40)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Location = New System.Drawing.Point(361, 476)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Aceptar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Green
        Me.GroupBox1.Location = New System.Drawing.Point(22, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(801, 117)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "iGO8 y Primo"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.ComboBox9)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.ComboBox11)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.ComboBox17)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ComboBox16)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.ComboBox14)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.ComboBox13)
        Me.GroupBox2.Controls.Add(Me.CheckBox11)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.ComboBox5)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.ComboBox6)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.ComboBox7)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.ComboBox8)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox2.Location = New System.Drawing.Point(22, 145)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(801, 306)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Primo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Purple
        Me.Label13.Location = New System.Drawing.Point(15, 200)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(178, 15)
        Me.Label13.TabIndex = 90
        Me.Label13.Text = "Carpeta voces TTS NUA V5"
        '
        'ComboBox9
        '
        Me.ComboBox9.AutoCompleteCustomSource.AddRange(New String() {"Sin voces TTS nua", "%SDCARD%\iGO8\tts_nua_v5", "%SDCARD%\iGO8_PRIMO\tts_nua_v5", "%SDCARD%\Primo\tts_nua_v5", "%SDCARD%\tts_nua_v5", "Almacenamiento Interno\iGO8\tts_nua_v5", "Almacenamiento Interno\iGO8_PRIMO\tts_nua_v5", "Almacenamiento Interno\Primo\tts_nua_v5", "Almacenamiento Interno\tts_nua_v5", "Internal Storage\iGO8\tts_nua_v5", "Internal Storage\iGO8_PRIMO\tts_nua_v5", "Internal Storage\Primo\tts_nua_v5", "Internal Storage\tts_nua_v5", "SDMMC\iGO8\tts_nua_v5", "SDMMC\iGO8_PRIMO\tts_nua_v5", "SDMMC\Primo\tts_nua_v5", "SDMMC\tts_nua_v5", "Storage Card\iGO8\tts_nua_v5", "Storage Card\iGO8_PRIMO\tts_nua_v5", "Storage Card\Primo\tts_nua_v5", "Storage Card\tts_nua_v5", "StorageCard\iGO8\tts_nua_v5", "StorageCard\iGO8_PRIMO\tts_nua_v5", "StorageCard\Primo\tts_nua_v5", "StorageCard\tts_nua_v5", "Tarjeta de Almacenamiento\iGO8\tts_nua_v5", "Tarjeta de Almacenamiento\iGO8_PRIMO\tts_nua_v5", "Tarjeta de Almacenamiento\Primo\tts_nua_v5", "Tarjeta de Almacenamiento\tts_nua_v5", "NandFlash\iGO8\tts_nua_v5", "NandFlash\iGO8_PRIMO\tts_nua_v5", "NandFlash\Primo\tts_nua_v5", "NandFlash\tts_nua_v5", "ResidentFlash\iGO8\tts_nua_v5", "ResidentFlash\iGO8_PRIMO\tts_nua_v5", "ResidentFlash\Primo\tts_nua_v5", "ResidentFlash\tts_nua_v5", "Resident Flash\iGO8\tts_nua_v5", "Resident Flash\iGO8_PRIMO\tts_nua_v5", "Resident Flash\Primo\tts_nua_v5", "Resident Flash\tts_nua_v5", "My Flash Disk\iGO8\tts_nua_v5", "My Flash Disk\iGO8_PRIMO\tts_nua_v5", "My Flash Disk\Primo\tts_nua_v5", "My Flash Disk\tts_nua_v5", "Mi Memoria\iGO8\tts_nua_v5", "Mi Memoria\iGO8_PRIMO\tts_nua_v5", "Mi Memoria\Primo\tts_nua_v5", "Mi Memoria\tts_nua_v5"})
        Me.ComboBox9.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox9.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"", "%SDCARD%\iGO8\tts_nua_v5", "%SDCARD%\iGO8_PRIMO\tts_nua_v5", "%SDCARD%\Primo\tts_nua_v5", "%SDCARD%\tts_nua_v5", "\Almacenamiento Interno\iGO8\tts_nua_v5", "\Almacenamiento Interno\iGO8_PRIMO\tts_nua_v5", "\Almacenamiento Interno\Primo\tts_nua_v5", "\Almacenamiento Interno\tts_nua_v5", "\Internal Storage\iGO8\tts_nua_v5", "\Internal Storage\iGO8_PRIMO\tts_nua_v5", "\Internal Storage\Primo\tts_nua_v5", "\Internal Storage\tts_nua_v5", "\SDMMC\iGO8\tts_nua_v5", "\SDMMC\iGO8_PRIMO\tts_nua_v5", "\SDMMC\Primo\tts_nua_v5", "\SDMMC\tts_nua_v5", "\Storage Card\iGO8\tts_nua_v5", "\Storage Card\iGO8_PRIMO\tts_nua_v5", "\Storage Card\Primo\tts_nua_v5", "\Storage Card\tts_nua_v5", "\StorageCard\iGO8\tts_nua_v5", "\StorageCard\iGO8_PRIMO\tts_nua_v5", "\StorageCard\Primo\tts_nua_v5", "\StorageCard\tts_nua_v5", "\Tarjeta de Almacenamiento\iGO8\tts_nua_v5", "\Tarjeta de Almacenamiento\iGO8_PRIMO\tts_nua_v5", "\Tarjeta de Almacenamiento\Primo\tts_nua_v5", "\Tarjeta de Almacenamiento\tts_nua_v5", "\NandFlash\iGO8\tts_nua_v5", "\NandFlash\iGO8_PRIMO\tts_nua_v5", "\NandFlash\Primo\tts_nua_v5", "\NandFlash\tts_nua_v5", "\ResidentFlash\iGO8\tts_nua_v5", "\ResidentFlash\iGO8_PRIMO\tts_nua_v5", "\ResidentFlash\Primo\tts_nua_v5", "\ResidentFlash\tts_nua_v5", "\Resident Flash\iGO8\tts_nua_v5", "\Resident Flash\iGO8_PRIMO\tts_nua_v5", "\Resident Flash\Primo\tts_nua_v5", "\Resident Flash\tts_nua_v5", "\My Flash Disk\iGO8\tts_nua_v5", "\My Flash Disk\iGO8_PRIMO\tts_nua_v5", "\My Flash Disk\Primo\tts_nua_v5", "\My Flash Disk\tts_nua_v5", "\Mi Memoria\iGO8\tts_nua_v5", "\Mi Memoria\iGO8_PRIMO\tts_nua_v5", "\Mi Memoria\Primo\tts_nua_v5", "\Mi Memoria\tts_nua_v5"})
        Me.ComboBox9.Location = New System.Drawing.Point(15, 220)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox9.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Purple
        Me.Label11.Location = New System.Drawing.Point(400, 155)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(166, 15)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "Carpeta para los radares"
        '
        'ComboBox11
        '
        Me.ComboBox11.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Content\speedcam\", "%SDCARD%\iGO8_PRIMO\Content\speedcam\", "%SDCARD%\Primo\Content\speedcam\", "%SDCARD%\Content\speedcam\", "Almacenamiento Interno\iGO8\Content\speedcam\", "Almacenamiento Interno\iGO8_PRIMO\Content\speedcam\", "Almacenamiento Interno\Primo\Content\speedcam\", "Almacenamiento Interno\Content\speedcam\", "Internal Storage\iGO8\Content\speedcam\", "Internal Storage\iGO8_PRIMO\Content\speedcam\", "Internal Storage\Primo\Content\speedcam\", "Internal Storage\Content\speedcam\", "SDMMC\iGO8\Content\speedcam\", "SDMMC\iGO8_PRIMO\Content\speedcam\", "SDMMC\Primo\Content\speedcam\", "SDMMC\Content\speedcam\", "Storage Card\iGO8\Content\speedcam\", "Storage Card\iGO8_PRIMO\Content\speedcam\", "Storage Card\Primo\Content\speedcam\", "Storage Card\Content\speedcam\", "StorageCard\iGO8\Content\speedcam\", "StorageCard\iGO8_PRIMO\Content\speedcam\", "StorageCard\Primo\Content\speedcam\", "StorageCard\Content\speedcam\", "Tarjeta de Almacenamiento\iGO8\Content\speedcam\", "Tarjeta de Almacenamiento\iGO8_PRIMO\Content\speedcam\", "Tarjeta de Almacenamiento\Primo\Content\speedcam\", "Tarjeta de Almacenamiento\Content\speedcam\", "NandFlash\iGO8\Content\speedcam\", "NandFlash\iGO8_PRIMO\Content\speedcam\", "NandFlash\Primo\Content\speedcam\", "NandFlash\Content\speedcam\", "ResidentFlash\iGO8\Content\speedcam\", "ResidentFlash\iGO8_PRIMO\Content\speedcam\", "ResidentFlash\Primo\Content\speedcam\", "ResidentFlash\Content\speedcam\", "Resident Flash\iGO8\Content\speedcam\", "Resident Flash\iGO8_PRIMO\Content\speedcam\", "Resident Flash\Primo\Content\speedcam\", "Resident Flash\Content\speedcam\", "My Flash Disk\iGO8\Content\speedcam\", "My Flash Disk\iGO8_PRIMO\Content\speedcam\", "My Flash Disk\Primo\Content\speedcam\", "My Flash Disk\Content\speedcam\", "Mi Memoria\iGO8\Content\speedcam\", "Mi Memoria\iGO8_PRIMO\Content\speedcam\", "Mi Memoria\Primo\Content\speedcam\", "Mi Memoria\Content\speedcam\"})
        Me.ComboBox11.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox11.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox11.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"", "%SDCARD%\iGO8\Content\speedcam\", "%SDCARD%\iGO8_PRIMO\Content\speedcam\", "%SDCARD%\Primo\Content\speedcam\", "%SDCARD%\Content\speedcam\", "\Almacenamiento Interno\iGO8\Content\speedcam\", "\Almacenamiento Interno\iGO8_PRIMO\Content\speedcam\", "\Almacenamiento Interno\Primo\Content\speedcam\", "\Almacenamiento Interno\Content\speedcam\", "\Internal Storage\iGO8\Content\speedcam\", "\Internal Storage\iGO8_PRIMO\Content\speedcam\", "\Internal Storage\Primo\Content\speedcam\", "\Internal Storage\Content\speedcam\", "\SDMMC\iGO8\Content\speedcam\", "\SDMMC\iGO8_PRIMO\Content\speedcam\", "\SDMMC\Primo\Content\speedcam\", "\SDMMC\Content\speedcam\", "\Storage Card\iGO8\Content\speedcam\", "\Storage Card\iGO8_PRIMO\Content\speedcam\", "\Storage Card\Primo\Content\speedcam\", "\Storage Card\Content\speedcam\", "\StorageCard\iGO8\Content\speedcam\", "\StorageCard\iGO8_PRIMO\Content\speedcam\", "\StorageCard\Primo\Content\speedcam\", "\StorageCard\Content\speedcam\", "\Tarjeta de Almacenamiento\iGO8\Content\speedcam\", "\Tarjeta de Almacenamiento\iGO8_PRIMO\Content\speedcam\", "\Tarjeta de Almacenamiento\Primo\Content\speedcam\", "\Tarjeta de Almacenamiento\Content\speedcam\", "\NandFlash\iGO8\Content\speedcam\", "\NandFlash\iGO8_PRIMO\Content\speedcam\", "\NandFlash\Primo\Content\speedcam\", "\NandFlash\Content\speedcam\", "\ResidentFlash\iGO8\Content\speedcam\", "\ResidentFlash\iGO8_PRIMO\Content\speedcam\", "\ResidentFlash\Primo\Content\speedcam\", "\ResidentFlash\Content\speedcam\", "\Resident Flash\iGO8\Content\speedcam\", "\Resident Flash\iGO8_PRIMO\Content\speedcam\", "\Resident Flash\Primo\Content\speedcam\", "\Resident Flash\Content\speedcam\", "\My Flash Disk\iGO8\Content\speedcam\", "\My Flash Disk\iGO8_PRIMO\Content\speedcam\", "\My Flash Disk\Primo\Content\speedcam\", "\My Flash Disk\Content\speedcam\", "\Mi Memoria\iGO8\Content\speedcam\", "\Mi Memoria\iGO8_PRIMO\Content\speedcam\", "\Mi Memoria\Primo\Content\speedcam\", "\Mi Memoria\Content\speedcam\"})
        Me.ComboBox11.Location = New System.Drawing.Point(400, 175)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox11.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(400, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 15)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "Carpeta con los skins"
        '
        'ComboBox17
        '
        Me.ComboBox17.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Content\skin\", "%SDCARD%\iGO8_PRIMO\Content\skin\", "%SDCARD%\Primo\Content\skin\", "%SDCARD%\Content\skin\", "Almacenamiento Interno\iGO8\Content\skin\", "Almacenamiento Interno\iGO8_PRIMO\Content\skin\", "Almacenamiento Interno\Primo\Content\skin\", "Almacenamiento Interno\Content\skin\", "Internal Storage\iGO8\Content\skin\", "Internal Storage\iGO8_PRIMO\Content\skin\", "Internal Storage\Primo\Content\skin\", "Internal Storage\Content\skin\", "SDMMC\iGO8\Content\skin\", "SDMMC\iGO8_PRIMO\Content\skin\", "SDMMC\Primo\Content\skin\", "SDMMC\Content\skin\", "Storage Card\iGO8\Content\skin\", "Storage Card\iGO8_PRIMO\Content\skin\", "Storage Card\Primo\Content\skin\", "Storage Card\Content\skin\", "StorageCard\iGO8\Content\skin\", "StorageCard\iGO8_PRIMO\Content\skin\", "StorageCard\Primo\Content\skin\", "StorageCard\Content\skin\", "Tarjeta de Almacenamiento\iGO8\Content\skin\", "Tarjeta de Almacenamiento\iGO8_PRIMO\Content\skin\", "Tarjeta de Almacenamiento\Primo\Content\skin\", "Tarjeta de Almacenamiento\Content\skin\", "NandFlash\iGO8\Content\skin\", "NandFlash\iGO8_PRIMO\Content\skin\", "NandFlash\Primo\Content\skin\", "NandFlash\Content\skin\", "ResidentFlash\iGO8\Content\skin\", "ResidentFlash\iGO8_PRIMO\Content\skin\", "ResidentFlash\Primo\Content\skin\", "ResidentFlash\Content\skin\", "Resident Flash\iGO8\Content\skin\", "Resident Flash\iGO8_PRIMO\Content\skin\", "Resident Flash\Primo\Content\skin\", "Resident Flash\Content\skin\", "My Flash Disk\iGO8\Content\skin\", "My Flash Disk\iGO8_PRIMO\Content\skin\", "My Flash Disk\Primo\Content\skin\", "My Flash Disk\Content\skin\", "Mi Memoria\iGO8\Content\skin\", "Mi Memoria\iGO8_PRIMO\Content\skin\", "Mi Memoria\Primo\Content\skin\", "Mi Memoria\Content\skin\"})
        Me.ComboBox17.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox17.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox17.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"", "%SDCARD%\iGO8\Content\skin\", "%SDCARD%\iGO8_PRIMO\Content\skin\", "%SDCARD%\Primo\Content\skin\", "%SDCARD%\Content\skin\", "\Almacenamiento Interno\iGO8\Content\skin\", "\Almacenamiento Interno\iGO8_PRIMO\Content\skin\", "\Almacenamiento Interno\Primo\Content\skin\", "\Almacenamiento Interno\Content\skin\", "\Internal Storage\iGO8\Content\skin\", "\Internal Storage\iGO8_PRIMO\Content\skin\", "\Internal Storage\Primo\Content\skin\", "\Internal Storage\Content\skin\", "\SDMMC\iGO8\Content\skin\", "\SDMMC\iGO8_PRIMO\Content\skin\", "\SDMMC\Primo\Content\skin\", "\SDMMC\Content\skin\", "\Storage Card\iGO8\Content\skin\", "\Storage Card\iGO8_PRIMO\Content\skin\", "\Storage Card\Primo\Content\skin\", "\Storage Card\Content\skin\", "\StorageCard\iGO8\Content\skin\", "\StorageCard\iGO8_PRIMO\Content\skin\", "\StorageCard\Primo\Content\skin\", "\StorageCard\Content\skin\", "\Tarjeta de Almacenamiento\iGO8\Content\skin\", "\Tarjeta de Almacenamiento\iGO8_PRIMO\Content\skin\", "\Tarjeta de Almacenamiento\Primo\Content\skin\", "\Tarjeta de Almacenamiento\Content\skin\", "\NandFlash\iGO8\Content\skin\", "\NandFlash\iGO8_PRIMO\Content\skin\", "\NandFlash\Primo\Content\skin\", "\NandFlash\Content\skin\", "\ResidentFlash\iGO8\Content\skin\", "\ResidentFlash\iGO8_PRIMO\Content\skin\", "\ResidentFlash\Primo\Content\skin\", "\ResidentFlash\Content\skin\", "\Resident Flash\iGO8\Content\skin\", "\Resident Flash\iGO8_PRIMO\Content\skin\", "\Resident Flash\Primo\Content\skin\", "\Resident Flash\Content\skin\", "\My Flash Disk\iGO8\Content\skin\", "\My Flash Disk\iGO8_PRIMO\Content\skin\", "\My Flash Disk\Primo\Content\skin\", "\My Flash Disk\Content\skin\", "\Mi Memoria\iGO8\Content\skin\", "\Mi Memoria\iGO8_PRIMO\Content\skin\", "\Mi Memoria\Primo\Content\skin\", "\Mi Memoria\Content\skin\"})
        Me.ComboBox17.Location = New System.Drawing.Point(400, 130)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox17.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Location = New System.Drawing.Point(15, 245)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 15)
        Me.Label4.TabIndex = 85
        Me.Label4.Text = "Carpeta del Lang"
        '
        'ComboBox16
        '
        Me.ComboBox16.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Content\lang\", "%SDCARD%\iGO8_PRIMO\Content\lang\", "%SDCARD%\Primo\Content\lang\", "%SDCARD%\Content\lang\", "Almacenamiento Interno\iGO8\Content\lang\", "Almacenamiento Interno\iGO8_PRIMO\Content\lang\", "Almacenamiento Interno\Primo\Content\lang\", "Almacenamiento Interno\Content\lang\", "Internal Storage\iGO8\Content\lang\", "Internal Storage\iGO8_PRIMO\Content\lang\", "Internal Storage\Primo\Content\lang\", "Internal Storage\Content\lang\", "SDMMC\iGO8\Content\lang\", "SDMMC\iGO8_PRIMO\Content\lang\", "SDMMC\Primo\Content\lang\", "SDMMC\Content\lang\", "Storage Card\iGO8\Content\lang\", "Storage Card\iGO8_PRIMO\Content\lang\", "Storage Card\Primo\Content\lang\", "Storage Card\Content\lang\", "StorageCard\iGO8\Content\lang\", "StorageCard\iGO8_PRIMO\Content\lang\", "StorageCard\Primo\Content\lang\", "StorageCard\Content\lang\", "Tarjeta de Almacenamiento\iGO8\Content\lang\", "Tarjeta de Almacenamiento\iGO8_PRIMO\Content\lang\", "Tarjeta de Almacenamiento\Primo\Content\lang\", "Tarjeta de Almacenamiento\Content\lang\", "NandFlash\iGO8\Content\lang\", "NandFlash\iGO8_PRIMO\Content\lang\", "NandFlash\Primo\Content\lang\", "NandFlash\Content\lang\", "ResidentFlash\iGO8\Content\lang\", "ResidentFlash\iGO8_PRIMO\Content\lang\", "ResidentFlash\Primo\Content\lang\", "ResidentFlash\Content\lang\", "Resident Flash\iGO8\Content\lang\", "Resident Flash\iGO8_PRIMO\Content\lang\", "Resident Flash\Primo\Content\lang\", "Resident Flash\Content\lang\", "My Flash Disk\iGO8\Content\lang\", "My Flash Disk\iGO8_PRIMO\Content\lang\", "My Flash Disk\Primo\Content\lang\", "My Flash Disk\Content\lang\", "Mi Memoria\iGO8\Content\lang\", "Mi Memoria\iGO8_PRIMO\Content\lang\", "Mi Memoria\Primo\Content\lang\", "Mi Memoria\Content\lang\"})
        Me.ComboBox16.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox16.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox16.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"", "%SDCARD%\iGO8\Content\lang\", "%SDCARD%\iGO8_PRIMO\Content\lang\", "%SDCARD%\Primo\Content\lang\", "%SDCARD%\Content\lang\", "\Almacenamiento Interno\iGO8\Content\lang\", "\Almacenamiento Interno\iGO8_PRIMO\Content\lang\", "\Almacenamiento Interno\Primo\Content\lang\", "\Almacenamiento Interno\Content\lang\", "\Internal Storage\iGO8\Content\lang\", "\Internal Storage\iGO8_PRIMO\Content\lang\", "\Internal Storage\Primo\Content\lang\", "\Internal Storage\Content\lang\", "\SDMMC\iGO8\Content\lang\", "\SDMMC\iGO8_PRIMO\Content\lang\", "\SDMMC\Primo\Content\lang\", "\SDMMC\Content\lang\", "\Storage Card\iGO8\Content\lang\", "\Storage Card\iGO8_PRIMO\Content\lang\", "\Storage Card\Primo\Content\lang\", "\Storage Card\Content\lang\", "\StorageCard\iGO8\Content\lang\", "\StorageCard\iGO8_PRIMO\Content\lang\", "\StorageCard\Primo\Content\lang\", "\StorageCard\Content\lang\", "\Tarjeta de Almacenamiento\iGO8\Content\lang\", "\Tarjeta de Almacenamiento\iGO8_PRIMO\Content\lang\", "\Tarjeta de Almacenamiento\Primo\Content\lang\", "\Tarjeta de Almacenamiento\Content\lang\", "\NandFlash\iGO8\Content\lang\", "\NandFlash\iGO8_PRIMO\Content\lang\", "\NandFlash\Primo\Content\lang\", "\NandFlash\Content\lang\", "\ResidentFlash\iGO8\Content\lang\", "\ResidentFlash\iGO8_PRIMO\Content\lang\", "\ResidentFlash\Primo\Content\lang\", "\ResidentFlash\Content\lang\", "\Resident Flash\iGO8\Content\lang\", "\Resident Flash\iGO8_PRIMO\Content\lang\", "\Resident Flash\Primo\Content\lang\", "\Resident Flash\Content\lang\", "\My Flash Disk\iGO8\Content\lang\", "\My Flash Disk\iGO8_PRIMO\Content\lang\", "\My Flash Disk\Primo\Content\lang\", "\My Flash Disk\Content\lang\", "\Mi Memoria\iGO8\Content\lang\", "\Mi Memoria\iGO8_PRIMO\Content\lang\", "\Mi Memoria\Primo\Content\lang\", "\Mi Memoria\Content\lang\"})
        Me.ComboBox16.Location = New System.Drawing.Point(18, 265)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox16.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(400, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(171, 15)
        Me.Label7.TabIndex = 83
        Me.Label7.Text = "Carpeta para los edificios"
        '
        'ComboBox14
        '
        Me.ComboBox14.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Content\building\", "%SDCARD%\iGO8_PRIMO\Content\building\", "%SDCARD%\Primo\Content\building\", "%SDCARD%\Content\building\", "Almacenamiento Interno\iGO8\Content\building\", "Almacenamiento Interno\iGO8_PRIMO\Content\building\", "Almacenamiento Interno\Primo\Content\building\", "Almacenamiento Interno\Content\building\", "Internal Storage\iGO8\Content\building\", "Internal Storage\iGO8_PRIMO\Content\building\", "Internal Storage\Primo\Content\building\", "Internal Storage\Content\building\", "SDMMC\iGO8\Content\building\", "SDMMC\iGO8_PRIMO\Content\building\", "SDMMC\Primo\Content\building\", "SDMMC\Content\building\", "Storage Card\iGO8\Content\building\", "Storage Card\iGO8_PRIMO\Content\building\", "Storage Card\Primo\Content\building\", "Storage Card\Content\building\", "StorageCard\iGO8\Content\building\", "StorageCard\iGO8_PRIMO\Content\building\", "StorageCard\Primo\Content\building\", "StorageCard\Content\building\", "Tarjeta de Almacenamiento\iGO8\Content\building\", "Tarjeta de Almacenamiento\iGO8_PRIMO\Content\building\", "Tarjeta de Almacenamiento\Primo\Content\building\", "Tarjeta de Almacenamiento\Content\building\", "NandFlash\iGO8\Content\building\", "NandFlash\iGO8_PRIMO\Content\building\", "NandFlash\Primo\Content\building\", "NandFlash\Content\building\", "ResidentFlash\iGO8\Content\building\", "ResidentFlash\iGO8_PRIMO\Content\building\", "ResidentFlash\Primo\Content\building\", "ResidentFlash\Content\building\", "Resident Flash\iGO8\Content\building\", "Resident Flash\iGO8_PRIMO\Content\building\", "Resident Flash\Primo\Content\building\", "Resident Flash\Content\building\", "My Flash Disk\iGO8\Content\building\", "My Flash Disk\iGO8_PRIMO\Content\building\", "My Flash Disk\Primo\Content\building\", "My Flash Disk\Content\building\", "Mi Memoria\iGO8\Content\building\", "Mi Memoria\iGO8_PRIMO\Content\building\", "Mi Memoria\Primo\Content\building\", "Mi Memoria\Content\building\"})
        Me.ComboBox14.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox14.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox14.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"", "%SDCARD%\iGO8\Content\building\", "%SDCARD%\iGO8_PRIMO\Content\building\", "%SDCARD%\Primo\Content\building\", "%SDCARD%\Content\building\", "\Almacenamiento Interno\iGO8\Content\building\", "\Almacenamiento Interno\iGO8_PRIMO\Content\building\", "\Almacenamiento Interno\Primo\Content\building\", "\Almacenamiento Interno\Content\building\", "\Internal Storage\iGO8\Content\building\", "\Internal Storage\iGO8_PRIMO\Content\building\", "\Internal Storage\Primo\Content\building\", "\Internal Storage\Content\building\", "\SDMMC\iGO8\Content\building\", "\SDMMC\iGO8_PRIMO\Content\building\", "\SDMMC\Primo\Content\building\", "\SDMMC\Content\building\", "\Storage Card\iGO8\Content\building\", "\Storage Card\iGO8_PRIMO\Content\building\", "\Storage Card\Primo\Content\building\", "\Storage Card\Content\building\", "\StorageCard\iGO8\Content\building\", "\StorageCard\iGO8_PRIMO\Content\building\", "\StorageCard\Primo\Content\building\", "\StorageCard\Content\building\", "\Tarjeta de Almacenamiento\iGO8\Content\building\", "\Tarjeta de Almacenamiento\iGO8_PRIMO\Content\building\", "\Tarjeta de Almacenamiento\Primo\Content\building\", "\Tarjeta de Almacenamiento\Content\building\", "\NandFlash\iGO8\Content\building\", "\NandFlash\iGO8_PRIMO\Content\building\", "\NandFlash\Primo\Content\building\", "\NandFlash\Content\building\", "\ResidentFlash\iGO8\Content\building\", "\ResidentFlash\iGO8_PRIMO\Content\building\", "\ResidentFlash\Primo\Content\building\", "\ResidentFlash\Content\building\", "\Resident Flash\iGO8\Content\building\", "\Resident Flash\iGO8_PRIMO\Content\building\", "\Resident Flash\Primo\Content\building\", "\Resident Flash\Content\building\", "\My Flash Disk\iGO8\Content\building\", "\My Flash Disk\iGO8_PRIMO\Content\building\", "\My Flash Disk\Primo\Content\building\", "\My Flash Disk\Content\building\", "\Mi Memoria\iGO8\Content\building\", "\Mi Memoria\iGO8_PRIMO\Content\building\", "\Mi Memoria\Primo\Content\building\", "\Mi Memoria\Content\building\"})
        Me.ComboBox14.Location = New System.Drawing.Point(400, 85)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox14.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(400, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 15)
        Me.Label9.TabIndex = 82
        Me.Label9.Text = "Carpeta para los mapas"
        '
        'ComboBox13
        '
        Me.ComboBox13.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Content\map\", "%SDCARD%\iGO8_PRIMO\Content\map\", "%SDCARD%\Primo\Content\map\", "%SDCARD%\Content\map\", "Almacenamiento Interno\iGO8\Content\map\", "Almacenamiento Interno\iGO8_PRIMO\Content\map\", "Almacenamiento Interno\Primo\Content\map\", "Almacenamiento Interno\Content\map\", "Internal Storage\iGO8\Content\map\", "Internal Storage\iGO8_PRIMO\Content\map\", "Internal Storage\Primo\Content\map\", "Internal Storage\Content\map\", "SDMMC\iGO8\Content\map\", "SDMMC\iGO8_PRIMO\Content\map\", "SDMMC\Primo\Content\map\", "SDMMC\Content\map\", "Storage Card\iGO8\Content\map\", "Storage Card\iGO8_PRIMO\Content\map\", "Storage Card\Primo\Content\map\", "Storage Card\Content\map\", "StorageCard\iGO8\Content\map\", "StorageCard\iGO8_PRIMO\Content\map\", "StorageCard\Primo\Content\map\", "StorageCard\Content\map\", "Tarjeta de Almacenamiento\iGO8\Content\map\", "Tarjeta de Almacenamiento\iGO8_PRIMO\Content\map\", "Tarjeta de Almacenamiento\Primo\Content\map\", "Tarjeta de Almacenamiento\Content\map\", "NandFlash\iGO8\Content\map\", "NandFlash\iGO8_PRIMO\Content\map\", "NandFlash\Primo\Content\map\", "NandFlash\Content\map\", "ResidentFlash\iGO8\Content\map\", "ResidentFlash\iGO8_PRIMO\Content\map\", "ResidentFlash\Primo\Content\map\", "ResidentFlash\Content\map\", "Resident Flash\iGO8\Content\map\", "Resident Flash\iGO8_PRIMO\Content\map\", "Resident Flash\Primo\Content\map\", "Resident Flash\Content\map\", "My Flash Disk\iGO8\Content\map\", "My Flash Disk\iGO8_PRIMO\Content\map\", "My Flash Disk\Primo\Content\map\", "My Flash Disk\Content\map\", "Mi Memoria\iGO8\Content\map\", "Mi Memoria\iGO8_PRIMO\Content\map\", "Mi Memoria\Primo\Content\map\", "Mi Memoria\Content\map\"})
        Me.ComboBox13.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox13.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox13.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"", "%SDCARD%\iGO8\Content\map\", "%SDCARD%\iGO8_PRIMO\Content\map\", "%SDCARD%\Primo\Content\map\", "%SDCARD%\Content\map\", "\Almacenamiento Interno\iGO8\Content\map\", "\Almacenamiento Interno\iGO8_PRIMO\Content\map\", "\Almacenamiento Interno\Primo\Content\map\", "\Almacenamiento Interno\Content\map\", "\Internal Storage\iGO8\Content\map\", "\Internal Storage\iGO8_PRIMO\Content\map\", "\Internal Storage\Primo\Content\map\", "\Internal Storage\Content\map\", "\SDMMC\iGO8\Content\map\", "\SDMMC\iGO8_PRIMO\Content\map\", "\SDMMC\Primo\Content\map\", "\SDMMC\Content\map\", "\Storage Card\iGO8\Content\map\", "\Storage Card\iGO8_PRIMO\Content\map\", "\Storage Card\Primo\Content\map\", "\Storage Card\Content\map\", "\StorageCard\iGO8\Content\map\", "\StorageCard\iGO8_PRIMO\Content\map\", "\StorageCard\Primo\Content\map\", "\StorageCard\Content\map\", "\Tarjeta de Almacenamiento\iGO8\Content\map\", "\Tarjeta de Almacenamiento\iGO8_PRIMO\Content\map\", "\Tarjeta de Almacenamiento\Primo\Content\map\", "\Tarjeta de Almacenamiento\Content\map\", "\NandFlash\iGO8\Content\map\", "\NandFlash\iGO8_PRIMO\Content\map\", "\NandFlash\Primo\Content\map\", "\NandFlash\Content\map\", "\ResidentFlash\iGO8\Content\map\", "\ResidentFlash\iGO8_PRIMO\Content\map\", "\ResidentFlash\Primo\Content\map\", "\ResidentFlash\Content\map\", "\Resident Flash\iGO8\Content\map\", "\Resident Flash\iGO8_PRIMO\Content\map\", "\Resident Flash\Primo\Content\map\", "\Resident Flash\Content\map\", "\My Flash Disk\iGO8\Content\map\", "\My Flash Disk\iGO8_PRIMO\Content\map\", "\My Flash Disk\Primo\Content\map\", "\My Flash Disk\Content\map\", "\Mi Memoria\iGO8\Content\map\", "\Mi Memoria\iGO8_PRIMO\Content\map\", "\Mi Memoria\Primo\Content\map\", "\Mi Memoria\Content\map\"})
        Me.ComboBox13.Location = New System.Drawing.Point(400, 40)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox13.TabIndex = 10
        '
        'CheckBox11
        '
        Me.CheckBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.ForeColor = System.Drawing.Color.Purple
        Me.CheckBox11.Location = New System.Drawing.Point(400, 210)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(360, 34)
        Me.CheckBox11.TabIndex = 16
        Me.CheckBox11.Text = "Evitar conflictos con iGO8 si está en la misma Tarjeta o Memoria"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Purple
        Me.Label3.Location = New System.Drawing.Point(15, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(194, 15)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "Carpeta voces TTS Loquendo"
        '
        'ComboBox5
        '
        Me.ComboBox5.AutoCompleteCustomSource.AddRange(New String() {"Sin voces TTS Loq", "%SDCARD%\iGO8\TTS_loq", "%SDCARD%\iGO8_PRIMO\TTS_loq", "%SDCARD%\Primo\TTS_loq", "%SDCARD%\TTS_loq", "Almacenamiento Interno\iGO8\TTS_loq", "Almacenamiento Interno\iGO8_PRIMO\TTS_loq", "Almacenamiento Interno\Primo\TTS_loq", "Almacenamiento Interno\TTS_loq", "Internal Storage\iGO8\TTS_loq", "Internal Storage\iGO8_PRIMO\TTS_loq", "Internal Storage\Primo\TTS_loq", "Internal Storage\TTS_loq", "SDMMC\iGO8\TTS_loq", "SDMMC\iGO8_PRIMO\TTS_loq", "SDMMC\Primo\TTS_loq", "SDMMC\TTS_loq", "Storage Card\iGO8\TTS_loq", "Storage Card\iGO8_PRIMO\TTS_loq", "Storage Card\Primo\TTS_loq", "Storage Card\TTS_loq", "StorageCard\iGO8\TTS_loq", "StorageCard\iGO8_PRIMO\TTS_loq", "StorageCard\Primo\TTS_loq", "StorageCard\TTS_loq", "Tarjeta de Almacenamiento\iGO8\TTS_loq", "Tarjeta de Almacenamiento\iGO8_PRIMO\TTS_loq", "Tarjeta de Almacenamiento\Primo\TTS_loq", "Tarjeta de Almacenamiento\TTS_loq", "NandFlash\iGO8\TTS_loq", "NandFlash\iGO8_PRIMO\TTS_loq", "NandFlash\Primo\TTS_loq", "NandFlash\TTS_loq", "ResidentFlash\iGO8\TTS_loq", "ResidentFlash\iGO8_PRIMO\TTS_loq", "ResidentFlash\Primo\TTS_loq", "ResidentFlash\TTS_loq", "Resident Flash\iGO8\TTS_loq", "Resident Flash\iGO8_PRIMO\TTS_loq", "Resident Flash\Primo\TTS_loq", "Resident Flash\TTS_loq", "My Flash Disk\iGO8\TTS_loq", "My Flash Disk\iGO8_PRIMO\TTS_loq", "My Flash Disk\Primo\TTS_loq", "My Flash Disk\TTS_loq", "Mi Memoria\iGO8\TTS_loq", "Mi Memoria\iGO8_PRIMO\TTS_loq", "Mi Memoria\Primo\TTS_loq", "Mi Memoria\TTS_loq"})
        Me.ComboBox5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox5.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"", "%SDCARD%\iGO8\TTS_loq", "%SDCARD%\iGO8_PRIMO\TTS_loq", "%SDCARD%\Primo\TTS_loq", "%SDCARD%\TTS_loq", "\Almacenamiento Interno\iGO8\TTS_loq", "\Almacenamiento Interno\iGO8_PRIMO\TTS_loq", "\Almacenamiento Interno\Primo\TTS_loq", "\Almacenamiento Interno\TTS_loq", "\Internal Storage\iGO8\TTS_loq", "\Internal Storage\iGO8_PRIMO\TTS_loq", "\Internal Storage\Primo\TTS_loq", "\Internal Storage\TTS_loq", "\SDMMC\iGO8\TTS_loq", "\SDMMC\iGO8_PRIMO\TTS_loq", "\SDMMC\Primo\TTS_loq", "\SDMMC\TTS_loq", "\Storage Card\iGO8\TTS_loq", "\Storage Card\iGO8_PRIMO\TTS_loq", "\Storage Card\Primo\TTS_loq", "\Storage Card\TTS_loq", "\StorageCard\iGO8\TTS_loq", "\StorageCard\iGO8_PRIMO\TTS_loq", "\StorageCard\Primo\TTS_loq", "\StorageCard\TTS_loq", "\Tarjeta de Almacenamiento\iGO8\TTS_loq", "\Tarjeta de Almacenamiento\iGO8_PRIMO\TTS_loq", "\Tarjeta de Almacenamiento\Primo\TTS_loq", "\Tarjeta de Almacenamiento\TTS_loq", "\NandFlash\iGO8\TTS_loq", "\NandFlash\iGO8_PRIMO\TTS_loq", "\NandFlash\Primo\TTS_loq", "\NandFlash\TTS_loq", "\ResidentFlash\iGO8\TTS_loq", "\ResidentFlash\iGO8_PRIMO\TTS_loq", "\ResidentFlash\Primo\TTS_loq", "\ResidentFlash\TTS_loq", "\Resident Flash\iGO8\TTS_loq", "\Resident Flash\iGO8_PRIMO\TTS_loq", "\Resident Flash\Primo\TTS_loq", "\Resident Flash\TTS_loq", "\My Flash Disk\iGO8\TTS_loq", "\My Flash Disk\iGO8_PRIMO\TTS_loq", "\My Flash Disk\Primo\TTS_loq", "\My Flash Disk\TTS_loq", "\Mi Memoria\iGO8\TTS_loq", "\Mi Memoria\iGO8_PRIMO\TTS_loq", "\Mi Memoria\Primo\TTS_loq", "\Mi Memoria\TTS_loq"})
        Me.ComboBox5.Location = New System.Drawing.Point(15, 175)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox5.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.Location = New System.Drawing.Point(15, 110)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(139, 15)
        Me.Label12.TabIndex = 65
        Me.Label12.Text = "Carpeta para coches"
        '
        'ComboBox6
        '
        Me.ComboBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox6.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"", "mycars"})
        Me.ComboBox6.Location = New System.Drawing.Point(15, 130)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox6.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Purple
        Me.Label14.Location = New System.Drawing.Point(15, 65)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(149, 15)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "Carpeta para las rutas"
        '
        'ComboBox7
        '
        Me.ComboBox7.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Content\userdata\route\", "%SDCARD%\iGO8_PRIMO\Content\userdata\route\", "%SDCARD%\Primo\Content\userdata\route\", "%SDCARD%\Content\userdata\route\", "Almacenamiento Interno\iGO8\Content\userdata\route\", "Almacenamiento Interno\iGO8_PRIMO\Content\userdata\route\", "Almacenamiento Interno\Primo\Content\userdata\route\", "Almacenamiento Interno\Content\userdata\route\", "Internal Storage\iGO8\Content\userdata\route\", "Internal Storage\iGO8_PRIMO\Content\userdata\route\", "Internal Storage\Primo\Content\userdata\route\", "Internal Storage\Content\userdata\route\", "SDMMC\iGO8\Content\userdata\route\", "SDMMC\iGO8_PRIMO\Content\userdata\route\", "SDMMC\Primo\Content\userdata\route\", "SDMMC\Content\userdata\route\", "Storage Card\iGO8\Content\userdata\route\", "Storage Card\iGO8_PRIMO\Content\userdata\route\", "Storage Card\Primo\Content\userdata\route\", "Storage Card\Content\userdata\route\", "StorageCard\iGO8\Content\userdata\route\", "StorageCard\iGO8_PRIMO\Content\userdata\route\", "StorageCard\Primo\Content\userdata\route\", "StorageCard\Content\userdata\route\", "Tarjeta de Almacenamiento\iGO8\Content\userdata\route\", "Tarjeta de Almacenamiento\iGO8_PRIMO\Content\userdata\route\", "Tarjeta de Almacenamiento\Primo\Content\userdata\route\", "Tarjeta de Almacenamiento\Content\userdata\route\", "NandFlash\iGO8\Content\userdata\route\", "NandFlash\iGO8_PRIMO\Content\userdata\route\", "NandFlash\Primo\Content\userdata\route\", "NandFlash\Content\userdata\route\", "ResidentFlash\iGO8\Content\userdata\route\", "ResidentFlash\iGO8_PRIMO\Content\userdata\route\", "ResidentFlash\Primo\Content\userdata\route\", "ResidentFlash\Content\userdata\route\", "Resident Flash\iGO8\Content\userdata\route\", "Resident Flash\iGO8_PRIMO\Content\userdata\route\", "Resident Flash\Primo\Content\userdata\route\", "Resident Flash\Content\userdata\route\", "My Flash Disk\iGO8\Content\userdata\route\", "My Flash Disk\iGO8_PRIMO\Content\userdata\route\", "My Flash Disk\Primo\Content\userdata\route\", "My Flash Disk\Content\userdata\route\", "Mi Memoria\iGO8\Content\userdata\route\", "Mi Memoria\iGO8_PRIMO\Content\userdata\route\", "Mi Memoria\Primo\Content\userdata\route\", "Mi Memoria\Content\userdata\route\"})
        Me.ComboBox7.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox7.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox7.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"", "%SDCARD%\iGO8\Content\userdata\route\", "%SDCARD%\iGO8_PRIMO\Content\userdata\route\", "%SDCARD%\Primo\Content\userdata\route\", "%SDCARD%\Content\userdata\route\", "\Almacenamiento Interno\iGO8\Content\userdata\route\", "\Almacenamiento Interno\iGO8_PRIMO\Content\userdata\route\", "\Almacenamiento Interno\Primo\Content\userdata\route\", "\Almacenamiento Interno\Content\userdata\route\", "\Internal Storage\iGO8\Content\userdata\route\", "\Internal Storage\iGO8_PRIMO\Content\userdata\route\", "\Internal Storage\Primo\Content\userdata\route\", "\Internal Storage\Content\userdata\route\", "\SDMMC\iGO8\Content\userdata\route\", "\SDMMC\iGO8_PRIMO\Content\userdata\route\", "\SDMMC\Primo\Content\userdata\route\", "\SDMMC\Content\userdata\route\", "\Storage Card\iGO8\Content\userdata\route\", "\Storage Card\iGO8_PRIMO\Content\userdata\route\", "\Storage Card\Primo\Content\userdata\route\", "\Storage Card\Content\userdata\route\", "\StorageCard\iGO8\Content\userdata\route\", "\StorageCard\iGO8_PRIMO\Content\userdata\route\", "\StorageCard\Primo\Content\userdata\route\", "\StorageCard\Content\userdata\route\", "\Tarjeta de Almacenamiento\iGO8\Content\userdata\route\", "\Tarjeta de Almacenamiento\iGO8_PRIMO\Content\userdata\route\", "\Tarjeta de Almacenamiento\Primo\Content\userdata\route\", "\Tarjeta de Almacenamiento\Content\userdata\route\", "\NandFlash\iGO8\Content\userdata\route\", "\NandFlash\iGO8_PRIMO\Content\userdata\route\", "\NandFlash\Primo\Content\userdata\route\", "\NandFlash\Content\userdata\route\", "\ResidentFlash\iGO8\Content\userdata\route\", "\ResidentFlash\iGO8_PRIMO\Content\userdata\route\", "\ResidentFlash\Primo\Content\userdata\route\", "\ResidentFlash\Content\userdata\route\", "\Resident Flash\iGO8\Content\userdata\route\", "\Resident Flash\iGO8_PRIMO\Content\userdata\route\", "\Resident Flash\Primo\Content\userdata\route\", "\Resident Flash\Content\userdata\route\", "\My Flash Disk\iGO8\Content\userdata\route\", "\My Flash Disk\iGO8_PRIMO\Content\userdata\route\", "\My Flash Disk\Primo\Content\userdata\route\", "\My Flash Disk\Content\userdata\route\", "\Mi Memoria\iGO8\Content\userdata\route\", "\Mi Memoria\iGO8_PRIMO\Content\userdata\route\", "\Mi Memoria\Primo\Content\userdata\route\", "\Mi Memoria\Content\userdata\route\"})
        Me.ComboBox7.Location = New System.Drawing.Point(15, 85)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox7.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Purple
        Me.Label16.Location = New System.Drawing.Point(15, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(147, 15)
        Me.Label16.TabIndex = 57
        Me.Label16.Text = "Carpeta para los POIs"
        '
        'ComboBox8
        '
        Me.ComboBox8.AutoCompleteCustomSource.AddRange(New String() {"Por defecto", "%SDCARD%\iGO8\Content\userdata\poi\", "%SDCARD%\iGO8_PRIMO\Content\userdata\poi\", "%SDCARD%\Primo\Content\userdata\poi\", "%SDCARD%\Content\userdata\poi\", "Almacenamiento Interno\iGO8\Content\userdata\poi\", "Almacenamiento Interno\iGO8_PRIMO\Content\userdata\poi\", "Almacenamiento Interno\Primo\Content\userdata\poi\", "Almacenamiento Interno\Content\userdata\poi\", "Internal Storage\iGO8\Content\userdata\poi\", "Internal Storage\iGO8_PRIMO\Content\userdata\poi\", "Internal Storage\Primo\Content\userdata\poi\", "Internal Storage\Content\userdata\poi\", "SDMMC\iGO8\Content\userdata\poi\", "SDMMC\iGO8_PRIMO\Content\userdata\poi\", "SDMMC\Primo\Content\userdata\poi\", "SDMMC\Content\userdata\poi\", "Storage Card\iGO8\Content\userdata\poi\", "Storage Card\iGO8_PRIMO\Content\userdata\poi\", "Storage Card\Primo\Content\userdata\poi\", "Storage Card\Content\userdata\poi\", "StorageCard\iGO8\Content\userdata\poi\", "StorageCard\iGO8_PRIMO\Content\userdata\poi\", "StorageCard\Primo\Content\userdata\poi\", "StorageCard\Content\userdata\poi\", "Tarjeta de Almacenamiento\iGO8\Content\userdata\poi\", "Tarjeta de Almacenamiento\iGO8_PRIMO\Content\userdata\poi\", "Tarjeta de Almacenamiento\Primo\Content\userdata\poi\", "Tarjeta de Almacenamiento\Content\userdata\poi\", "NandFlash\iGO8\Content\userdata\poi\", "NandFlash\iGO8_PRIMO\Content\userdata\poi\", "NandFlash\Primo\Content\userdata\poi\", "NandFlash\Content\userdata\poi\", "ResidentFlash\iGO8\Content\userdata\poi\", "ResidentFlash\iGO8_PRIMO\Content\userdata\poi\", "ResidentFlash\Primo\Content\userdata\poi\", "ResidentFlash\Content\userdata\poi\", "Resident Flash\iGO8\Content\userdata\poi\", "Resident Flash\iGO8_PRIMO\Content\userdata\poi\", "Resident Flash\Primo\Content\userdata\poi\", "Resident Flash\Content\userdata\poi\", "My Flash Disk\iGO8\Content\userdata\poi\", "My Flash Disk\iGO8_PRIMO\Content\userdata\poi\", "My Flash Disk\Primo\Content\userdata\poi\", "My Flash Disk\Content\userdata\poi\", "Mi Memoria\iGO8\Content\userdata\poi\", "Mi Memoria\iGO8_PRIMO\Content\userdata\poi\", "Mi Memoria\Primo\Content\userdata\poi\", "Mi Memoria\Content\userdata\poi\"})
        Me.ComboBox8.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox8.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox8.ForeColor = System.Drawing.Color.Purple
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"", "%SDCARD%\iGO8\Content\userdata\poi\", "%SDCARD%\iGO8_PRIMO\Content\userdata\poi\", "%SDCARD%\Primo\Content\userdata\poi\", "%SDCARD%\Content\userdata\poi\", "\Almacenamiento Interno\iGO8\Content\userdata\poi\", "\Almacenamiento Interno\iGO8_PRIMO\Content\userdata\poi\", "\Almacenamiento Interno\Primo\Content\userdata\poi\", "\Almacenamiento Interno\Content\userdata\poi\", "\Internal Storage\iGO8\Content\userdata\poi\", "\Internal Storage\iGO8_PRIMO\Content\userdata\poi\", "\Internal Storage\Primo\Content\userdata\poi\", "\Internal Storage\Content\userdata\poi\", "\SDMMC\iGO8\Content\userdata\poi\", "\SDMMC\iGO8_PRIMO\Content\userdata\poi\", "\SDMMC\Primo\Content\userdata\poi\", "\SDMMC\Content\userdata\poi\", "\\Storage Card\iGO8\Content\userdata\poi\", "\Storage Card\iGO8_PRIMO\Content\userdata\poi\", "\Storage Card\Primo\Content\userdata\poi\", "\Storage Card\Content\userdata\poi\", "\StorageCard\iGO8\Content\userdata\poi\", "\StorageCard\iGO8_PRIMO\Content\userdata\poi\", "\StorageCard\Primo\Content\userdata\poi\", "\StorageCard\Content\userdata\poi\", "\Tarjeta de Almacenamiento\iGO8\Content\userdata\poi\", "\Tarjeta de Almacenamiento\iGO8_PRIMO\Content\userdata\poi\", "\Tarjeta de Almacenamiento\Primo\Content\userdata\poi\", "\Tarjeta de Almacenamiento\Content\userdata\poi\", "\NandFlash\iGO8\Content\userdata\poi\", "\NandFlash\iGO8_PRIMO\Content\userdata\poi\", "\NandFlash\Primo\Content\userdata\poi\", "\NandFlash\Content\userdata\poi\", "\ResidentFlash\iGO8\Content\userdata\poi\", "\ResidentFlash\iGO8_PRIMO\Content\userdata\poi\", "\ResidentFlash\Primo\Content\userdata\poi\", "\ResidentFlash\Content\userdata\poi\", "\Resident Flash\iGO8\Content\userdata\poi\", "\Resident Flash\iGO8_PRIMO\Content\userdata\poi\", "\Resident Flash\Primo\Content\userdata\poi\", "\Resident Flash\Content\userdata\poi\", "\My Flash Disk\iGO8\Content\userdata\poi\", "\My Flash Disk\iGO8_PRIMO\Content\userdata\poi\", "\My Flash Disk\Primo\Content\userdata\poi\", "\My Flash Disk\Content\userdata\poi\", "\Mi Memoria\iGO8\Content\userdata\poi\", "\Mi Memoria\iGO8_PRIMO\Content\userdata\poi\", "\Mi Memoria\Primo\Content\userdata\poi\", "\Mi Memoria\Content\userdata\poi\"})
        Me.ComboBox8.Location = New System.Drawing.Point(15, 40)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(350, 21)
        Me.ComboBox8.TabIndex = 4
        '
        'Rutas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(842, 522)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Rutas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración Carpetas y Rutas"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
End Class
