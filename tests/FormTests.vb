<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program's jobs through the default instance of Form1, shown, as the program starts it.
Public Class FormTests
    Implements IClassFixture(Of FtpServer)

    Private Const Key As String = "HKEY_CURRENT_USER\SOFTWARE\ABIEX"
    Private Shared ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "abiex-tests-" & Process.GetCurrentProcess().Id)).FullName
    ' The settings read the database's path once per process, so every test uses this one.
    Private Shared ReadOnly Database As String = SampleDatabase()
    Private ReadOnly Ftp As FtpServer
    ' The nine settings that Export saves; Form1_Load reads them too.
    Private Shared ReadOnly Settings As String() = {"usuario_mysql", "usuario", "password", "passwordftp", "servidor_mysql", "servidor", "carpetaweb", "nombreies", "email"}

    Public Sub New(ByVal ftp As FtpServer)
        Me.Ftp = ftp
    End Sub

    Private Shared Function SampleDatabase() As String
        Dim file As String = Path.Combine(Folder, "abies.mdb")
        Dim sqlite As New ProcessStartInfo("sqlite3", file & " "".read abies.sql""")
        sqlite.UseShellExecute = False
        sqlite.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory
        Process.Start(sqlite).WaitForExit()
        Return file
    End Function

    ' Stores the registry values, then shows a new default instance of Form1, whose Load reads them.
    Private Function ShowForm() As Abiex.Form1
        Dim values As New Dictionary(Of String, String) From {
            {"mdb", Database}, {"csv", Path.Combine(Folder, "catalogo.csv")}, {"usuario_mysql", "biblio"},
            {"usuario", FtpServer.User}, {"password", "clave"}, {"passwordftp", FtpServer.Password},
            {"servidor", "127.0.0.1:" & Ftp.Port}, {"servidor_mysql", "localhost"}, {"carpetaweb", "localhost/abiex"},
            {"nombreies", "IES Ejemplo"}, {"email", "biblioteca@example.org"}}
        For Each value In values
            Registry.SetValue(Key, value.Key, value.Value)
        Next
        Abiex.My.Forms.Form1 = Nothing
        Dim form As Abiex.Form1 = Abiex.My.Forms.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Field(ByVal form As Abiex.Form1, ByVal name As String) As String
        Return form.Controls.Find(name, True)(0).Text
    End Function

    <Fact>
    Public Sub StartFillsTheFieldsFromTheRegistry()
        Dim form As Abiex.Form1 = ShowForm()
        Assert.Equal(form.version_abiex & " por Marta Lozano", form.Text)
        Assert.Equal(Database, form.ruta_abies.Text)
        Assert.Equal(Path.Combine(Folder, "catalogo.csv"), form.ruta_exportacion.Text)
        For Each name In Settings
            Assert.Equal(Registry.GetValue(Key, name, Nothing), Field(form, name))
        Next
    End Sub

    <Fact>
    Public Sub GenerarCsvWritesOneLinePerCopy()
        Dim form As Abiex.Form1 = ShowForm()
        form.generar_csv()
        ' Decoded as ISO-8859-1, the accented letter comes back only if it was written as one byte.
        Dim text As String = Encoding.GetEncoding(28591).GetString(File.ReadAllBytes(form.ruta_exportacion.Text))
        ' The loan date is written as the bound text box shows it, which depends on the culture.
        Dim fecha As String = text.Split({vbCrLf}, StringSplitOptions.None)(1).Split(";"c)(12)
        Assert.Equal(New Date(2026, 11, 30), Date.Parse(fecha))
        Assert.Equal(
            "1;8420000011;Poesía completa;Machado, Antonio;Alianza;Madrid;1998;821;MAC;poe;False;;" & vbCrLf &
            "2;8420000011;Poesía completa;Machado, Antonio;Alianza;Madrid;1998;821;MAC;poe;True;L042;" & fecha & vbCrLf &
            "3;8420000022;Ciencia- historia y mito;Ruiz, Ana;Ariel;Barcelona;2005;9;RUI;cie;False;;" & vbCrLf &
            "4;8420000033;Cuentos;Lopez, Luis;Anaya;Sevilla;2010;82;LOP;cue;False;;" & vbCrLf, text)
    End Sub

    ' Types the MySQL password, clears the saved settings and all output, then presses Export: the
    ' nine settings must come back in the registry as the fields hold them. Returns the title of the
    ' message box that Export showed, closed by a timer, or Nothing when it showed none.
    Private Function Export(ByVal form As Abiex.Form1, ByVal password As String) As String
        form.password.Text = password
        Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\ABIEX", False)
        For Each file In Directory.GetFiles(Ftp.Folder).Concat({form.ruta_exportacion.Text, Path.Combine(Folder, "servidor.php")})
            IO.File.Delete(file)
        Next
        Dim title As String = Nothing
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(open) open IsNot form).ToArray()
                                            title = box.Text
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            form.Button2.PerformClick()
        End Using
        For Each name In Settings
            Assert.Equal(Field(form, name), Registry.GetValue(Key, name, Nothing))
        Next
        Assert.True(form.Button1.Enabled AndAlso form.Button2.Enabled)
        Return title
    End Function

    <Fact>
    Public Sub ExportUploadsServidorPhpAndTheCsvThenOpensTheWebAddress()
        Dim form As Abiex.Form1 = ShowForm()
        Assert.Null(Export(form, "a\b""c$d"))
        Assert.Equal("ftp://127.0.0.1:" & Ftp.Port & "/", form.servidor.Text)
        Assert.Equal("http://localhost/abiex/", form.carpetaweb.Text)
        Dim php As String = Path.Combine(Folder, "servidor.php")
        Assert.Contains("$dbPassForm = ""a\\b\""c\$d"";" & vbCrLf, File.ReadAllText(php, Encoding.GetEncoding(28591)))
        Assert.Equal(File.ReadAllBytes(php), File.ReadAllBytes(Path.Combine(Ftp.Folder, "servidor.php")))
        Assert.Equal(File.ReadAllBytes(form.ruta_exportacion.Text), File.ReadAllBytes(Path.Combine(Ftp.Folder, "abiex.csv")))
        Assert.True(form.WebBrowser1.Visible)
    End Sub

    <Fact>
    Public Sub ExportWithAnEmptyRequiredFieldOnlySavesTheSettings()
        Dim form As Abiex.Form1 = ShowForm()
        Assert.Null(Export(form, ""))
        Assert.False(File.Exists(form.ruta_exportacion.Text))
        Assert.False(File.Exists(Path.Combine(Folder, "servidor.php")))
        Assert.Empty(Directory.GetFiles(Ftp.Folder))
    End Sub

    ' A failed step stops the export before anything more is uploaded, and a message box says so.
    <Fact>
    Public Sub ExportThatFailsSaysSoAndUploadsNothingMore()
        Dim form As Abiex.Form1 = ShowForm()
        ' The FTP server refuses the password.
        form.passwordftp.Text = "mala"
        Assert.Equal(form.version_abiex, Export(form, "clave"))
        Assert.Empty(Directory.GetFiles(Ftp.Folder))
        ' The database is not where the settings say, so the CSV cannot be made.
        form.passwordftp.Text = FtpServer.Password
        File.Move(Database, Database & ".lejos")
        Try
            Assert.Equal(form.version_abiex, Export(form, "clave"))
        Finally
            File.Move(Database & ".lejos", Database)
        End Try
        Assert.Empty(Directory.GetFiles(Ftp.Folder))
    End Sub
End Class

' A real FTP server on a free loopback port (Debian's python3-pyftpdlib), for the export's uploads.
Public Class FtpServer
    Implements IDisposable

    Public Const User As String = "bibliotecaria"
    Public Const Password As String = "secreta"
    Public ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "abiex-ftp-" & Process.GetCurrentProcess().Id)).FullName
    Public ReadOnly Port As Integer
    Private ReadOnly Server As Process

    Public Sub New()
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Dim start As New ProcessStartInfo("/usr/bin/python3", String.Format("-m pyftpdlib -i 127.0.0.1 -p {0} -w -u {1} -P {2} -d {3}", Port, User, Password, Folder))
        start.UseShellExecute = False
        start.RedirectStandardError = True
        Server = Process.Start(start)
        Server.BeginErrorReadLine()
        For attempt As Integer = 1 To 50
            Try
                Using client As New Net.Sockets.TcpClient("127.0.0.1", Port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
    End Sub
End Class
