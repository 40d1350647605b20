' Exports a book-copy table to a semicolon-separated Latin-1 file, writes a small PHP settings
' file next to it, uploads both over FTP and then opens a page in the embedded browser. The
' connection settings live in text boxes that Form1_Load fills from
' HKEY_CURRENT_USER\SOFTWARE\ABIEX and that Button2_Click writes back before exporting. Button3
' and Button4 pick the CSV and MDB paths and store them under the same key. Button2_Click drives
' the whole run: save settings, call generar_csv, build servidor.php, upload, navigate.
Imports System.Text


Public Class Form1
    ''' <summary>
    ''' Used as the window title prefix, as the message box caption and as $str_version inside
    ''' servidor.php.
    ''' </summary>
    Public version_abiex As String = "AbiEx v0.61b"

    ''' <summary>
    ''' Writes one line per record of DataTable1 by moving EjemplarSource and reading the text
    ''' boxes, so those boxes must show the source's current record.
    ''' </summary>
    Sub generar_csv()
        Dim bandera As Boolean = False

        Try

            EjemplarTabla.Fill(AbiesDataSet.DataTable1)
            EjemplarSource.MoveFirst()


            ' Position starts at 1 inside the loop because the first record is written before it,
            ' so Minimum 1 lines the bar up with the loop.
            ProgressBar1.Minimum = 1
            ProgressBar1.Maximum = EjemplarSource.Count
            ' Append False creates or truncates the file, so every run starts fresh; a ';' inside
            ' a field becomes '-' so each line keeps exactly 13 fields.
            My.Computer.FileSystem.WriteAllText( _
               ruta_exportacion.Text, _
               Replace(EjemplarTextBox.Text, ";", "-") & ";" & _
               Replace(IsbnTextBox.Text, ";", "-") & ";" & _
               Replace(TituloTextBox.Text, ";", "-") & ";" & _
               Replace(AutorTextBox.Text, ";", "-") & ";" & _
               Replace(EditorialTextBox.Text, ";", "-") & ";" & _
               Replace(CiudadTextBox.Text, ";", "-") & ";" & _
               Replace(AnopubTextBox.Text, ";", "-") & ";" & _
               IIf(Convert.IsDBNull(Sig1TextBox.Text), "", Replace(Sig1TextBox.Text, ";", "-")) & ";" & _
               Replace(Sig2TextBox.Text, ";", "-") & ";" & _
               Replace(Sig3TextBox.Text, ";", "-") & ";" & _
               PrestadoTextBox.Text & ";" & _
               Replace(CodigolectorTextBox.Text, ";", "-") & ";" & _
               IIf(Convert.IsDBNull(FechaprestamoTextBox.Text), " ", Replace(FechaprestamoTextBox.Text, ";", "-")) & vbCrLf, _
               False, Encoding.GetEncoding(28591))


            ' With a single record only the line above is written and the loop never starts.
            If EjemplarSource.Position < EjemplarSource.Count - 1 Then
                EjemplarSource.MoveNext()
                Do
                    ProgressBar1.Value = EjemplarSource.Position
                    ProgressBar1.Refresh()

                    ' Same line layout as the first write, but appended (True).
                    My.Computer.FileSystem.WriteAllText( _
                                    ruta_exportacion.Text, _
                                    Replace(EjemplarTextBox.Text, ";", "-") & ";" & _
                                    Replace(IsbnTextBox.Text, ";", "-") & ";" & _
                                    Replace(TituloTextBox.Text, ";", "-") & ";" & _
                                    Replace(AutorTextBox.Text, ";", "-") & ";" & _
                                    Replace(EditorialTextBox.Text, ";", "-") & ";" & _
                                    Replace(CiudadTextBox.Text, ";", "-") & ";" & _
                                    Replace(AnopubTextBox.Text, ";", "-") & ";" & _
                                    IIf(Convert.IsDBNull(Sig1TextBox.Text), "", Replace(Sig1TextBox.Text, ";", "-")) & ";" & _
                                    Replace(Sig2TextBox.Text, ";", "-") & ";" & _
                                    Replace(Sig3TextBox.Text, ";", "-") & ";" & _
                                    PrestadoTextBox.Text & ";" & _
                                    Replace(CodigolectorTextBox.Text, ";", "-") & ";" & _
                                    IIf(Convert.IsDBNull(FechaprestamoTextBox.Text), " ", Replace(FechaprestamoTextBox.Text, ";", "-")) & vbCrLf, _
                                    True, Encoding.GetEncoding(28591))
                    ' bandera is set only after the last record is written: with Count 3,
                    ' positions 0, 1 and 2 give three lines and the loop stops at 2 = Count - 1.
                    If (EjemplarSource.Position < EjemplarSource.Count - 1) Then
                        EjemplarSource.MoveNext()
                    Else
                        bandera = True
                    End If


                Loop Until bandera = True
            End If

        Catch ex As Exception
            ' Rethrows unchanged so Button2_Click's Catch shows the message and skips the uploads.
            Throw
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Escapes text for a double-quoted PHP string; backslashes go first so the ones added for
    ''' quotes and $ are not doubled again, e.g. a"b$c\ becomes a\"b\$c\\.
    ''' </summary>
    Private Function texto_php(ByVal texto As String) As String
        Return Replace(Replace(Replace(texto, "\", "\\"), Chr(34), "\" & Chr(34)), "$", "\$")
    End Function

    ''' <summary>
    ''' Runs the full export and upload synchronously on the UI thread; any failure ends in one
    ''' message box.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Both buttons stay disabled while the work runs, and Finally turns them back on on
            ' every exit path.
            Button2.Enabled = False
            Button1.Enabled = False
            If Microsoft.VisualBasic.Left(servidor.Text, 6) <> "ftp://" Then
                servidor.Text = "ftp://" & servidor.Text
            End If

            If Microsoft.VisualBasic.Right(servidor.Text, 1) <> "/" Then
                servidor.Text = servidor.Text + "/"
            End If

            If Microsoft.VisualBasic.Left(carpetaweb.Text, 7) <> "http://" Then
                carpetaweb.Text = "http://" & carpetaweb.Text
            End If

            If Microsoft.VisualBasic.Right(carpetaweb.Text, 1) <> "/" Then
                carpetaweb.Text = carpetaweb.Text + "/"
            End If

            ' CreateSubKey makes sure the key exists; the settings are saved even when the check
            ' below skips the export.
            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\ABIEX")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "usuario_mysql", usuario_mysql.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "usuario", usuario.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "password", password.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "passwordftp", passwordftp.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "servidor_mysql", servidor_mysql.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "servidor", servidor.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "carpetaweb", carpetaweb.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "nombreies", nombreies.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "email", email.Text)

            ' If any of these required fields is empty, nothing is exported and no message is
            ' shown.
            If ruta_exportacion.Text <> "" And ruta_abies.Text <> "" And usuario_mysql.Text <> "" And password.Text <> "" And servidor.Text <> "" Then

                ' An exception inside generar_csv reaches the Catch below, so nothing is uploaded.
                Call generar_csv()
                ' vfic is used only to find the folder that holds the CSV, where servidor.php is
                ' written.
                Dim vfic As System.IO.FileInfo
                Dim vcarpeta, dirweb As String

                'generamos archivos php
                vfic = My.Computer.FileSystem.GetFileInfo(ruta_exportacion.Text)
                vcarpeta = vfic.DirectoryName
                ' DirectoryName ends in '\' only for a drive root, so the separator is added in
                ' every other case.
                If Microsoft.VisualBasic.Right(vcarpeta, 1) = "\" Then
                Else
                    vcarpeta = vcarpeta & "\"
                End If


                ' Append False starts a new servidor.php; each following line is appended in
                ' order, between the "<?" and "?>" lines.
                My.Computer.FileSystem.WriteAllText(vcarpeta + "servidor.php", "<?" + vbCrLf, False, Encoding.GetEncoding(28591))
                My.Computer.FileSystem.WriteAllText(vcarpeta + "servidor.php", "$dbHostForm = " & Chr(34) & texto_php(servidor_mysql.Text) & Chr(34) & ";" & vbCrLf, True, Encoding.GetEncoding(28591))
                My.Computer.FileSystem.WriteAllText(vcarpeta + "servidor.php", "$dbUsernameForm = " & Chr(34) & texto_php(usuario_mysql.Text) & Chr(34) & ";" & vbCrLf, True, Encoding.GetEncoding(28591))
                My.Computer.FileSystem.WriteAllText(vcarpeta + "servidor.php", "$dbPassForm = " & Chr(34) & texto_php(password.Text) & Chr(34) & ";" & vbCrLf, True, Encoding.GetEncoding(28591))
                My.Computer.FileSystem.WriteAllText(vcarpeta + "servidor.php", "$str_name_centro = " & Chr(34) & texto_php(nombreies.Text) & Chr(34) & ";" & vbCrLf, True, Encoding.GetEncoding(28591))
                ' The address gets a "mailto:" prefix in the PHP value.
                My.Computer.FileSystem.WriteAllText(vcarpeta + "servidor.php", "$str_email_centro = " & Chr(34) & "mailto:" & texto_php(email.Text) & Chr(34) & ";" & vbCrLf, True, Encoding.GetEncoding(28591))
                My.Computer.FileSystem.WriteAllText(vcarpeta + "servidor.php", "$str_version= " & Chr(34) & version_abiex & Chr(34) & ";" & vbCrLf, True, Encoding.GetEncoding(28591))
                ' The generated script connects with the three values above and selects a database
                ' named after the MySQL user.
                My.Computer.FileSystem.WriteAllText(vcarpeta + "servidor.php", "$enlace = mysql_connect($dbHostForm,$dbUsernameForm,$dbPassForm);" & vbCrLf, True, Encoding.GetEncoding(28591))
                My.Computer.FileSystem.WriteAllText(vcarpeta + "servidor.php", "mysql_select_db($dbUsernameForm);" & vbCrLf, True, Encoding.GetEncoding(28591))
                My.Computer.FileSystem.WriteAllText(vcarpeta + "servidor.php", "?>" & vbCrLf, True, Encoding.GetEncoding(28591))

                'subimos archivos
                My.Computer.Network.UploadFile(vcarpeta + "servidor.php", servidor.Text & "servidor.php", usuario.Text, passwordftp.Text, True, 1000, FileIO.UICancelOption.DoNothing)
                ' The CSV is always uploaded as abiex.csv, whatever its local name.
                My.Computer.Network.UploadFile(ruta_exportacion.Text, servidor.Text + "abiex.csv", usuario.Text, passwordftp.Text, True, 1000, FileIO.UICancelOption.DoNothing)

                WebBrowser1.Visible = True
                dirweb = carpetaweb.Text + "csv.php"
                ' A malformed address makes Uri throw. That is caught and shown below, and Finally
                ' re-enables the buttons.
                WebBrowser1.Navigate(New Uri(dirweb))

            End If
        Catch ex As Exception
            ' Also reports exceptions rethrown by generar_csv and upload failures.
            MsgBox("No se ha podido exportar: " & ex.Message, MsgBoxStyle.Critical, version_abiex)
        Finally
            Button2.Enabled = True
            Button1.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' End stops the process at once, without the usual form closing sequence.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub

    ''' <summary>
    ''' Lets the user choose the CSV output path, starting from the one last stored under "csv".
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dlg As New SaveFileDialog
        Dim ruta_csv As String
        ' Registry.GetValue returns Nothing when the key itself is missing, so the key is created
        ' before reading.
        My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\ABIEX")
        ruta_csv = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "csv", "")
        dlg.FileName = ruta_csv
        dlg.Filter = "Archivo CSV|*.csv"
        dlg.Title = "Exportar datos a un fichero CSV"

        ' The path is stored and shown only when the dialog is accepted with a name; cancelling
        ' keeps the old value.
        If (dlg.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso dlg.FileName <> "") Then
            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\ABIEX")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "csv", dlg.FileName)

            ruta_exportacion.Text = dlg.FileName
        End If


    End Sub

    ''' <summary>
    ''' Same pattern as Button3_Click, for the MDB data file, stored under "mdb".
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim dlg As New OpenFileDialog

        Dim ruta_mdb As String
        My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\ABIEX")
        ruta_mdb = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "mdb", "")
        dlg.FileName = ruta_mdb
        dlg.Filter = "Archivo MDB|*.mdb"
        dlg.Title = "Seleccionar el fichero de datos de ABIES"

        If (dlg.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso dlg.FileName <> "") Then
            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\ABIEX")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "mdb", dlg.FileName)

            ruta_abies.Text = dlg.FileName
        End If

    End Sub

    ''' <summary>
    ''' Fills each settings box from the registry, with "" as the default for any value that was
    ''' never saved.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = version_abiex & " por Marta Lozano"

        ruta_abies.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "mdb", "")
        ruta_exportacion.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "csv", "")
        usuario_mysql.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "usuario_mysql", "")
        usuario.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "usuario", "")
        password.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "password", "")
        passwordftp.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "passwordftp", "")
        servidor.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "servidor", "")
        servidor_mysql.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "servidor_mysql", "")
        carpetaweb.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "carpetaweb", "")
        nombreies.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "nombreies", "")
        email.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ABIEX", "email", "")

    End Sub
End Class
