<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim EjemplarLabel As System.Windows.Forms.Label
        Dim IsbnLabel As System.Windows.Forms.Label
        Dim TituloLabel As System.Windows.Forms.Label
        Dim AutorLabel As System.Windows.Forms.Label
        Dim EditorialLabel As System.Windows.Forms.Label
        Dim CiudadLabel As System.Windows.Forms.Label
        Dim AnopubLabel As System.Windows.Forms.Label
        Dim Sig1Label As System.Windows.Forms.Label
        Dim Sig2Label As System.Windows.Forms.Label
        Dim Sig3Label As System.Windows.Forms.Label
        Dim CodigolectorLabel As System.Windows.Forms.Label
        Dim PrestadoLabel As System.Windows.Forms.Label
        Dim FechaprestamoLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.EjemplarTextBox = New System.Windows.Forms.TextBox
        Me.EjemplarSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AbiesDataSet = New Abiex.abiesDataSet
        Me.IsbnTextBox = New System.Windows.Forms.TextBox
        Me.TituloTextBox = New System.Windows.Forms.TextBox
        Me.AutorTextBox = New System.Windows.Forms.TextBox
        Me.EditorialTextBox = New System.Windows.Forms.TextBox
        Me.CiudadTextBox = New System.Windows.Forms.TextBox
        Me.AnopubTextBox = New System.Windows.Forms.TextBox
        Me.Sig1TextBox = New System.Windows.Forms.TextBox
        Me.Sig2TextBox = New System.Windows.Forms.TextBox
        Me.Sig3TextBox = New System.Windows.Forms.TextBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.CodigolectorTextBox = New System.Windows.Forms.TextBox
        Me.PrestadoTextBox = New System.Windows.Forms.TextBox
        Me.FechaprestamoTextBox = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ruta_abies = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ruta_exportacion = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.carpetaweb = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.usuario = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.servidor_mysql = New System.Windows.Forms.TextBox
        Me.passwordftp = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.email = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.nombreies = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.servidor = New System.Windows.Forms.TextBox
        Me.password = New System.Windows.Forms.TextBox
        Me.usuario_mysql = New System.Windows.Forms.TextBox
        Me.EjemplarTabla = New Abiex.abiesDataSetTableAdapters.DataTable1TableAdapter
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        EjemplarLabel = New System.Windows.Forms.Label
        IsbnLabel = New System.Windows.Forms.Label
        TituloLabel = New System.Windows.Forms.Label
        AutorLabel = New System.Windows.Forms.Label
        EditorialLabel = New System.Windows.Forms.Label
        CiudadLabel = New System.Windows.Forms.Label
        AnopubLabel = New System.Windows.Forms.Label
        Sig1Label = New System.Windows.Forms.Label
        Sig2Label = New System.Windows.Forms.Label
        Sig3Label = New System.Windows.Forms.Label
        CodigolectorLabel = New System.Windows.Forms.Label
        PrestadoLabel = New System.Windows.Forms.Label
        FechaprestamoLabel = New System.Windows.Forms.Label
        CType(Me.EjemplarSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AbiesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EjemplarLabel
        '
        EjemplarLabel.AutoSize = True
        EjemplarLabel.Location = New System.Drawing.Point(103, 559)
        EjemplarLabel.Name = "EjemplarLabel"
        EjemplarLabel.Size = New System.Drawing.Size(49, 13)
        EjemplarLabel.TabIndex = 3
        EjemplarLabel.Text = "ejemplar:"
        '
        'IsbnLabel
        '
        IsbnLabel.AutoSize = True
        IsbnLabel.Location = New System.Drawing.Point(84, 533)
        IsbnLabel.Name = "IsbnLabel"
        IsbnLabel.Size = New System.Drawing.Size(29, 13)
        IsbnLabel.TabIndex = 5
        IsbnLabel.Text = "isbn:"
        '
        'TituloLabel
        '
        TituloLabel.AutoSize = True
        TituloLabel.Location = New System.Drawing.Point(84, 559)
        TituloLabel.Name = "TituloLabel"
        TituloLabel.Size = New System.Drawing.Size(32, 13)
        TituloLabel.TabIndex = 7
        TituloLabel.Text = "titulo:"
        '
        'AutorLabel
        '
        AutorLabel.AutoSize = True
        AutorLabel.Location = New System.Drawing.Point(84, 585)
        AutorLabel.Name = "AutorLabel"
        AutorLabel.Size = New System.Drawing.Size(34, 13)
        AutorLabel.TabIndex = 9
        AutorLabel.Text = "autor:"
        '
        'EditorialLabel
        '
        EditorialLabel.AutoSize = True
        EditorialLabel.Location = New System.Drawing.Point(40, 527)
        EditorialLabel.Name = "EditorialLabel"
        EditorialLabel.Size = New System.Drawing.Size(46, 13)
        EditorialLabel.TabIndex = 11
        EditorialLabel.Text = "editorial:"
        '
        'CiudadLabel
        '
        CiudadLabel.AutoSize = True
        CiudadLabel.Location = New System.Drawing.Point(40, 553)
        CiudadLabel.Name = "CiudadLabel"
        CiudadLabel.Size = New System.Drawing.Size(42, 13)
        CiudadLabel.TabIndex = 13
        CiudadLabel.Text = "ciudad:"
        '
        'AnopubLabel
        '
        AnopubLabel.AutoSize = True
        AnopubLabel.Location = New System.Drawing.Point(271, 504)
        AnopubLabel.Name = "AnopubLabel"
        AnopubLabel.Size = New System.Drawing.Size(46, 13)
        AnopubLabel.TabIndex = 15
        AnopubLabel.Text = "anopub:"
        '
        'Sig1Label
        '
        Sig1Label.AutoSize = True
        Sig1Label.Location = New System.Drawing.Point(271, 530)
        Sig1Label.Name = "Sig1Label"
        Sig1Label.Size = New System.Drawing.Size(29, 13)
        Sig1Label.TabIndex = 17
        Sig1Label.Text = "sig1:"
        '
        'Sig2Label
        '
        Sig2Label.AutoSize = True
        Sig2Label.Location = New System.Drawing.Point(271, 556)
        Sig2Label.Name = "Sig2Label"
        Sig2Label.Size = New System.Drawing.Size(29, 13)
        Sig2Label.TabIndex = 19
        Sig2Label.Text = "sig2:"
        '
        'Sig3Label
        '
        Sig3Label.AutoSize = True
        Sig3Label.Location = New System.Drawing.Point(41, 583)
        Sig3Label.Name = "Sig3Label"
        Sig3Label.Size = New System.Drawing.Size(29, 13)
        Sig3Label.TabIndex = 21
        Sig3Label.Text = "sig3:"
        '
        'CodigolectorLabel
        '
        CodigolectorLabel.AutoSize = True
        CodigolectorLabel.Location = New System.Drawing.Point(286, 549)
        CodigolectorLabel.Name = "CodigolectorLabel"
        CodigolectorLabel.Size = New System.Drawing.Size(68, 13)
        CodigolectorLabel.TabIndex = 27
        CodigolectorLabel.Text = "codigolector:"
        '
        'PrestadoLabel
        '
        PrestadoLabel.AutoSize = True
        PrestadoLabel.Location = New System.Drawing.Point(286, 523)
        PrestadoLabel.Name = "PrestadoLabel"
        PrestadoLabel.Size = New System.Drawing.Size(51, 13)
        PrestadoLabel.TabIndex = 28
        PrestadoLabel.Text = "prestado:"
        '
        'FechaprestamoLabel
        '
        FechaprestamoLabel.AutoSize = True
        FechaprestamoLabel.Location = New System.Drawing.Point(286, 582)
        FechaprestamoLabel.Name = "FechaprestamoLabel"
        FechaprestamoLabel.Size = New System.Drawing.Size(80, 13)
        FechaprestamoLabel.TabIndex = 29
        FechaprestamoLabel.Text = "fechaprestamo:"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(450, 434)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 24)
        Me.Button1.TabIndex = 14
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(336, 434)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(108, 24)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "&Exportar a AbiEx"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'EjemplarTextBox
        '
        Me.EjemplarTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "ejemplar", True))
        Me.EjemplarTextBox.Location = New System.Drawing.Point(141, 585)
        Me.EjemplarTextBox.Name = "EjemplarTextBox"
        Me.EjemplarTextBox.Size = New System.Drawing.Size(100, 20)
        Me.EjemplarTextBox.TabIndex = 4
        '
        'EjemplarSource
        '
        Me.EjemplarSource.DataMember = "DataTable1"
        Me.EjemplarSource.DataSource = Me.AbiesDataSet
        '
        'AbiesDataSet
        '
        Me.AbiesDataSet.DataSetName = "abiesDataSet"
        Me.AbiesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IsbnTextBox
        '
        Me.IsbnTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "isbn", True))
        Me.IsbnTextBox.Location = New System.Drawing.Point(139, 530)
        Me.IsbnTextBox.Name = "IsbnTextBox"
        Me.IsbnTextBox.Size = New System.Drawing.Size(100, 20)
        Me.IsbnTextBox.TabIndex = 6
        '
        'TituloTextBox
        '
        Me.TituloTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "titulo", True))
        Me.TituloTextBox.Location = New System.Drawing.Point(139, 556)
        Me.TituloTextBox.Name = "TituloTextBox"
        Me.TituloTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TituloTextBox.TabIndex = 8
        '
        'AutorTextBox
        '
        Me.AutorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "autor", True))
        Me.AutorTextBox.Location = New System.Drawing.Point(139, 582)
        Me.AutorTextBox.Name = "AutorTextBox"
        Me.AutorTextBox.Size = New System.Drawing.Size(100, 20)
        Me.AutorTextBox.TabIndex = 10
        '
        'EditorialTextBox
        '
        Me.EditorialTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "editorial", True))
        Me.EditorialTextBox.Location = New System.Drawing.Point(95, 524)
        Me.EditorialTextBox.Name = "EditorialTextBox"
        Me.EditorialTextBox.Size = New System.Drawing.Size(100, 20)
        Me.EditorialTextBox.TabIndex = 12
        '
        'CiudadTextBox
        '
        Me.CiudadTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "ciudad", True))
        Me.CiudadTextBox.Location = New System.Drawing.Point(95, 550)
        Me.CiudadTextBox.Name = "CiudadTextBox"
        Me.CiudadTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CiudadTextBox.TabIndex = 14
        '
        'AnopubTextBox
        '
        Me.AnopubTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "anopub", True))
        Me.AnopubTextBox.Location = New System.Drawing.Point(326, 501)
        Me.AnopubTextBox.Name = "AnopubTextBox"
        Me.AnopubTextBox.Size = New System.Drawing.Size(100, 20)
        Me.AnopubTextBox.TabIndex = 16
        '
        'Sig1TextBox
        '
        Me.Sig1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "sig1", True))
        Me.Sig1TextBox.Location = New System.Drawing.Point(326, 527)
        Me.Sig1TextBox.Name = "Sig1TextBox"
        Me.Sig1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Sig1TextBox.TabIndex = 18
        '
        'Sig2TextBox
        '
        Me.Sig2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "sig2", True))
        Me.Sig2TextBox.Location = New System.Drawing.Point(326, 553)
        Me.Sig2TextBox.Name = "Sig2TextBox"
        Me.Sig2TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Sig2TextBox.TabIndex = 20
        '
        'Sig3TextBox
        '
        Me.Sig3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "sig3", True))
        Me.Sig3TextBox.Location = New System.Drawing.Point(96, 580)
        Me.Sig3TextBox.Name = "Sig3TextBox"
        Me.Sig3TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Sig3TextBox.TabIndex = 22
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 386)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(464, 25)
        Me.ProgressBar1.TabIndex = 23
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(11, 416)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(310, 42)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.Visible = False
        '
        'CodigolectorTextBox
        '
        Me.CodigolectorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "codigolector", True))
        Me.CodigolectorTextBox.Location = New System.Drawing.Point(382, 546)
        Me.CodigolectorTextBox.Name = "CodigolectorTextBox"
        Me.CodigolectorTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CodigolectorTextBox.TabIndex = 28
        '
        'PrestadoTextBox
        '
        Me.PrestadoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "prestado", True))
        Me.PrestadoTextBox.Location = New System.Drawing.Point(343, 520)
        Me.PrestadoTextBox.Name = "PrestadoTextBox"
        Me.PrestadoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PrestadoTextBox.TabIndex = 29
        '
        'FechaprestamoTextBox
        '
        Me.FechaprestamoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EjemplarSource, "fechaprestamo", True))
        Me.FechaprestamoTextBox.Location = New System.Drawing.Point(372, 579)
        Me.FechaprestamoTextBox.Name = "FechaprestamoTextBox"
        Me.FechaprestamoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.FechaprestamoTextBox.TabIndex = 30
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(422, 21)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(25, 27)
        Me.Button3.TabIndex = 3
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ruta_abies)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 60)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ruta de la base de datos de Abies 2.0 en formato .MDB de MS-Access"
        '
        'ruta_abies
        '
        Me.ruta_abies.Location = New System.Drawing.Point(10, 25)
        Me.ruta_abies.Name = "ruta_abies"
        Me.ruta_abies.Size = New System.Drawing.Size(406, 20)
        Me.ruta_abies.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(422, 21)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 27)
        Me.Button4.TabIndex = 1
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ruta_exportacion)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 78)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(465, 60)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ruta y nombre del archivo .CSV donde exportar el catálogo de la biblioteca"
        '
        'ruta_exportacion
        '
        Me.ruta_exportacion.Location = New System.Drawing.Point(10, 25)
        Me.ruta_exportacion.Name = "ruta_exportacion"
        Me.ruta_exportacion.Size = New System.Drawing.Size(406, 20)
        Me.ruta_exportacion.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.carpetaweb)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.usuario)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.servidor_mysql)
        Me.GroupBox3.Controls.Add(Me.passwordftp)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.email)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.nombreies)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.servidor)
        Me.GroupBox3.Controls.Add(Me.password)
        Me.GroupBox3.Controls.Add(Me.usuario_mysql)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 144)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(465, 236)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos de conexión"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 157)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 13)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Dirección Web"
        '
        'carpetaweb
        '
        Me.carpetaweb.Location = New System.Drawing.Point(131, 154)
        Me.carpetaweb.Name = "carpetaweb"
        Me.carpetaweb.Size = New System.Drawing.Size(286, 20)
        Me.carpetaweb.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Usuario FTP"
        '
        'usuario
        '
        Me.usuario.Location = New System.Drawing.Point(131, 51)
        Me.usuario.Name = "usuario"
        Me.usuario.Size = New System.Drawing.Size(286, 20)
        Me.usuario.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 13)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Servidor MySQL"
        '
        'servidor_mysql
        '
        Me.servidor_mysql.Location = New System.Drawing.Point(131, 102)
        Me.servidor_mysql.Name = "servidor_mysql"
        Me.servidor_mysql.Size = New System.Drawing.Size(286, 20)
        Me.servidor_mysql.TabIndex = 8
        '
        'passwordftp
        '
        Me.passwordftp.Location = New System.Drawing.Point(327, 76)
        Me.passwordftp.Name = "passwordftp"
        Me.passwordftp.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.passwordftp.Size = New System.Drawing.Size(91, 20)
        Me.passwordftp.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(228, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 13)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Contraseña FTP"
        '
        'email
        '
        Me.email.Location = New System.Drawing.Point(131, 206)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(286, 20)
        Me.email.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 209)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Email contacto"
        '
        'nombreies
        '
        Me.nombreies.Location = New System.Drawing.Point(131, 180)
        Me.nombreies.Name = "nombreies"
        Me.nombreies.Size = New System.Drawing.Size(286, 20)
        Me.nombreies.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 183)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Nombre Biblioteca"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Dirección FTP"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Contraseña MySQL"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Usuario MySQL"
        '
        'servidor
        '
        Me.servidor.Location = New System.Drawing.Point(131, 128)
        Me.servidor.Name = "servidor"
        Me.servidor.Size = New System.Drawing.Size(286, 20)
        Me.servidor.TabIndex = 9
        '
        'password
        '
        Me.password.Location = New System.Drawing.Point(131, 77)
        Me.password.Name = "password"
        Me.password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.password.Size = New System.Drawing.Size(90, 20)
        Me.password.TabIndex = 6
        '
        'usuario_mysql
        '
        Me.usuario_mysql.Location = New System.Drawing.Point(131, 25)
        Me.usuario_mysql.Name = "usuario_mysql"
        Me.usuario_mysql.Size = New System.Drawing.Size(286, 20)
        Me.usuario_mysql.TabIndex = 4
        '
        'EjemplarTabla
        '
        Me.EjemplarTabla.ClearBeforeFill = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 419)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(104, 39)
        Me.PictureBox1.TabIndex = 35
        Me.PictureBox1.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.HighlightText
        Me.ClientSize = New System.Drawing.Size(487, 465)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(FechaprestamoLabel)
        Me.Controls.Add(Me.FechaprestamoTextBox)
        Me.Controls.Add(PrestadoLabel)
        Me.Controls.Add(Me.PrestadoTextBox)
        Me.Controls.Add(CodigolectorLabel)
        Me.Controls.Add(Me.CodigolectorTextBox)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(EjemplarLabel)
        Me.Controls.Add(Me.EjemplarTextBox)
        Me.Controls.Add(IsbnLabel)
        Me.Controls.Add(Me.IsbnTextBox)
        Me.Controls.Add(TituloLabel)
        Me.Controls.Add(Me.TituloTextBox)
        Me.Controls.Add(AutorLabel)
        Me.Controls.Add(Me.AutorTextBox)
        Me.Controls.Add(EditorialLabel)
        Me.Controls.Add(Me.EditorialTextBox)
        Me.Controls.Add(CiudadLabel)
        Me.Controls.Add(Me.CiudadTextBox)
        Me.Controls.Add(AnopubLabel)
        Me.Controls.Add(Me.AnopubTextBox)
        Me.Controls.Add(Sig1Label)
        Me.Controls.Add(Me.Sig1TextBox)
        Me.Controls.Add(Sig2Label)
        Me.Controls.Add(Me.Sig2TextBox)
        Me.Controls.Add(Sig3Label)
        Me.Controls.Add(Me.Sig3TextBox)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "AbiEx 0.51b por Marta Lozano"
        CType(Me.EjemplarSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AbiesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents AbiesDataSet As Abiex.abiesDataSet
    Friend WithEvents EjemplarSource As System.Windows.Forms.BindingSource
    Friend WithEvents EjemplarTabla As Abiex.abiesDataSetTableAdapters.DataTable1TableAdapter
    Friend WithEvents EjemplarTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IsbnTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TituloTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AutorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditorialTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CiudadTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AnopubTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Sig1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Sig2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Sig3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents CodigolectorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PrestadoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FechaprestamoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ruta_abies As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ruta_exportacion As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents usuario_mysql As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents servidor As System.Windows.Forms.TextBox
    Friend WithEvents password As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nombreies As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents passwordftp As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents usuario As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents servidor_mysql As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents carpetaweb As System.Windows.Forms.TextBox

End Class
