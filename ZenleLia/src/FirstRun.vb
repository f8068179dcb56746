Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.IO
Imports System.Xml
''' <summary>
''' Form shown on first launch that collects a user name, a password and two folders, and prepares
''' the per-user database and settings files before the login form takes over.
''' </summary>
Public Class FirstRun
    Dim SQLAdapter As New SqlDataAdapter
    Public pictureNumber As Integer
    Dim selectedNode As TreeNode
    Dim sqlstr, constr, initPath, sConn, sPath As String
    Dim conn As New OleDbConnection
    Dim sqlconn As New SqlConnection
    Dim cmd As New OleDbCommand
    Dim sqlcmd As New SqlCommand
    Dim sqlda As New SqlDataAdapter
    Dim da As New OleDbDataAdapter
    Dim ds As New DataSet
    Dim lastrow As Integer
    Dim lastrowvalue As Integer
    ''' <summary>
    ''' Gate checked by FirstRun_FormClosing: while False, every attempt to close this form is
    ''' cancelled, so only Button3's success path can dismiss it.
    ''' </summary>
    Dim quit As Boolean = False


    Dim password1length As Integer
    Dim password2length As Integer
    Dim startlength1 As Integer = 6
    Dim startlength2 As Integer = 6
    ''' <summary>
    ''' Lets the user pick the images folder; a chosen path is copied into TextBox1 only if it still
    ''' exists as a directory.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If My.Computer.FileSystem.DirectoryExists(FolderBrowserDialog1.SelectedPath) Then
                TextBox1.Text = FolderBrowserDialog1.SelectedPath
            Else
                MsgBox("This directory is invalid.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as Button1_Click but fills TextBox2, which Button3 stores as the backup database
    ''' location.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If My.Computer.FileSystem.DirectoryExists(FolderBrowserDialog1.SelectedPath) Then
                TextBox2.Text = FolderBrowserDialog1.SelectedPath
            Else
                MsgBox("This directory is invalid.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates the form in order: both folders must exist, no field may be empty, the password
    ''' must be at least 6 characters and both password boxes must match. Every failure shows the
    ''' same message.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Not My.Computer.FileSystem.DirectoryExists(TextBox1.Text) Then
            MsgBox("Please fill in all fields, make sure your passwords are the same, and make sure the directories are valid...")
        ElseIf Not My.Computer.FileSystem.DirectoryExists(TextBox2.Text) Then
            MsgBox("Please fill in all fields, make sure your passwords are the same, and make sure the directories are valid...")
        ElseIf ((userid.Text = "") Or (password.Text = "") Or (TextBox1.Text = "") Or (TextBox2.Text = "")) Or password.Text.Length < 6 Or Not password.Text = password2.Text Then
            MsgBox("Please fill in all fields, make sure your passwords are the same, and make sure the directories are valid...")
        Else
            ' Set before Close so FormClosing lets the form close; createUser runs first so the
            ' new user row is written before the settings are stored and control passes to
            ' login.firstrunSub.
            quit = True
            createUser()
            My.Settings.backupdatabaselocation = TextBox2.Text
            My.Settings.imagesFolder = TextBox1.Text
            Close()
            login.firstrunSub()
        End If


    End Sub

    ''' <summary>
    ''' Runs once when the form opens and prepares everything that does not depend on the user's
    ''' input: the local database copy, its connection settings, and two XML files in the user's
    ''' application data folder.
    ''' </summary>
    Private Sub FirstRun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.DoubleBuffered = True
        My.Settings.userfolder = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData

        ' The database template shipped beside the executable is copied only when no per-user copy
        ' exists, so an existing database is never overwritten. A copy failure is reported but
        ' loading continues.
        If Not My.Computer.FileSystem.FileExists(My.Settings.userfolder & "\assetsdb.mdb") Then

            Try
                My.Computer.FileSystem.CopyFile((Application.StartupPath & "\assetsdb.mdb"), (My.Settings.userfolder & "\assetsdb.mdb"))

            Catch ex As Exception
                MsgBox("Form1 " & ex.Message)
            End Try

        End If

        ' Both settings point at the same per-user .mdb path that was just checked or copied, and
        ' Save persists them before anything else reads them.
        My.Settings.assetsdbConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\assetsdb.mdb; Jet OLEDB:Database Password=<database-password>"
        My.Settings.localdatabaselocation = (My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\assetsdb.mdb")
        My.Settings.Save()


        ' imagesFolder and backupdatabaselocation are written here with whatever values the
        ' settings hold when the form loads, because Button3 assigns them only later.
        Try

            ' Passing Nothing as the encoding makes XmlTextWriter write UTF-8, and an existing
            ' bkpsettings.xml is replaced.
            Dim xwriter As XmlTextWriter = New XmlTextWriter((My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\bkpsettings.xml"), Nothing)
            xwriter.WriteStartDocument(True)
            xwriter.WriteStartElement("settings")
            xwriter.WriteStartElement("imagesFolder")
            xwriter.WriteString(My.Settings.imagesFolder)
            xwriter.WriteEndElement()

            xwriter.WriteStartElement("serial")
            xwriter.WriteString(My.Settings.serial)
            xwriter.WriteEndElement()

            xwriter.WriteStartElement("accesscode")
            xwriter.WriteString(My.Settings.accesscode)
            xwriter.WriteEndElement()

            xwriter.WriteStartElement("applicationdatapath")
            xwriter.WriteString(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
            xwriter.WriteEndElement()

            xwriter.WriteStartElement("localdatabaselocation")
            xwriter.WriteString(My.Settings.localdatabaselocation)
            xwriter.WriteEndElement()

            xwriter.WriteStartElement("backupdatabaselocation")
            xwriter.WriteString(My.Settings.backupdatabaselocation)
            xwriter.WriteEndElement()
            xwriter.WriteEndElement()

            xwriter.WriteEndDocument()
            xwriter.Close()

        Catch ex As Exception
            MsgBox("Form1 " & ex.Message)
        End Try

        'get version
        Dim versionurl As New Net.WebClient
        Dim pccstats As String = ""
        Dim pc As Integer = 1
        Dim versionstring As String
        Dim version1 As String = "http://updates.example/update.txt"
        ' Only the first line of the response is kept. Any failure (no network, bad response)
        ' leaves versionstring empty, so version.xml is still written, just with an empty version
        ' element.
        Try
            Dim rd As StreamReader
            Dim hwr11 As Net.WebRequest = Net.HttpWebRequest.Create(version1)
            Dim wr As Net.WebResponse = DirectCast(hwr11.GetResponse(), Net.HttpWebResponse)
            rd = New StreamReader(wr.GetResponseStream)
            versionstring = rd.ReadLine
            rd.Close()
            wr.Close()
        Catch
            versionstring = ""
        End Try


        Try
            Dim xwriter As XmlTextWriter = New XmlTextWriter(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\version.xml", Nothing)
            xwriter.WriteStartDocument(True)
            xwriter.WriteStartElement("settings")
            xwriter.WriteStartElement("version")
            xwriter.WriteString(versionstring)
            xwriter.WriteEndElement()
            xwriter.WriteEndElement()

            xwriter.WriteEndDocument()
            xwriter.Close()

        Catch ex As Exception
            MsgBox("Form1 " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Adds the first user. In server mode it runs a delete command on the SQL Server connection
    ''' and refills the assets table instead. Otherwise it reads the local users table to choose a
    ''' new id and inserts the row.
    ''' </summary>
    Public Sub createUser()
        If My.Settings.useserver = "yes" Then
            sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
            sqlstr = ""
            sqlcmd = New SqlClient.SqlCommand(sqlstr, sqlconn)
            sqlda.DeleteCommand = sqlcmd
            Try
                ' Tables.Add throws if a table with that name already exists; the exception is
                ' swallowed so the call only ensures the table is present.
                ds.Tables.Add("assets")
            Catch ex As Exception
            End Try
            ds.Tables("assets").Clear()
            sqlcmd.Connection.Open()
            sqlda.DeleteCommand.ExecuteNonQuery()
            sqlda.Fill(ds.Tables("assets"))
            sqlcmd.Connection.Close()


        Else

            ' Only an empty name or a single space is rejected here; Button3 has already refused
            ' an empty name.
            If userid.Text = "" Or userid.Text = " " Then
                Return
            Else

                'fill users table
                sqlstr = "select * from users"
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                ' This local conn hides the class-level field of the same name, so both the select
                ' and the insert below use this fresh connection.
                Dim conn As New OleDb.OleDbConnection()
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = sqlstr
                da.SelectCommand = cmd
                Try
                    ds.Tables.Add("users")
                Catch ex As Exception

                End Try
                conn.Open()
                Try
                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(ds.Tables("users"))
                Finally
                    conn.Close()
                End Try
                ' New id = the larger of the row count and the highest value in column 0. E.g. ids
                ' 1, 2, 5 give count 3, max 5, so the new id is 6. An empty table gives 1. A
                ' non-numeric id makes CInt throw, which resets checkcount to 0, so the new id is
                ' 1.
                Dim checkcount As Integer
                Try
                    checkcount = ds.Tables("users").Rows.Count
                    For Each r As DataRow In ds.Tables("users").Rows
                        If CInt(r(0)) > checkcount Then checkcount = CInt(r(0))
                    Next
                Catch ex As Exception
                    checkcount = 0
                End Try
                ' OleDb binds ? placeholders by position, not by name, so the three AddWithValue
                ' calls must stay in id, userid, password order. The last two columns are filled
                ' with empty strings.
                sqlstr = "insert into users values (?, ?, ?, '', '')"

                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = sqlstr
                cmd.Parameters.Clear()
                ' The id is passed as a string via CStr, not as a number.
                cmd.Parameters.AddWithValue("@id", CStr(checkcount + 1))
                cmd.Parameters.AddWithValue("@userid", userid.Text)
                cmd.Parameters.AddWithValue("@password", password.Text)
                da.InsertCommand = cmd
                Try
                    ds.Tables.Add("assets")
                Catch ex As Exception
                End Try
                ds.Tables("assets").Clear()

                conn.Open()
                Try
                    da.InsertCommand.ExecuteNonQuery()
                Finally
                    conn.Close()
                End Try
            End If
        End If
    End Sub

    Private Sub FirstRun_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Cancels the close unless Button3 has set quit, so the window's close button cannot dismiss
    ''' the first-run form.
    ''' </summary>
    Private Sub FirstRun_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If quit = False Then
            e.Cancel = True
        Else

        End If
    End Sub

    Private Sub password_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles password.KeyDown
    End Sub

    ''' <summary>
    ''' Asks for confirmation and then closes the login form, not this one. Errors from that call
    ''' are ignored. quit is not set here.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim answer As System.Windows.Forms.DialogResult = MessageBox.Show("Are you sure you want to quit?", "Quit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = Windows.Forms.DialogResult.Yes Then
            Try
                login.Close()
            Catch ex As Exception

            End Try
        Else
        End If
    End Sub

    ''' <summary>
    ''' Each apostrophe is replaced with a backtick as the user types. Assigning Text moves the
    ''' caret to the start, so it is put back at the end. The nested TextChanged this triggers finds
    ''' no apostrophe and only repositions the caret.
    ''' </summary>
    Private Sub password_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles password.TextChanged
        If password.Text.Contains("'") Then
            password.Text = password.Text.Replace("'", "`")
        End If
        password.SelectionStart = password.TextLength
    End Sub

    ''' <summary>
    ''' Same apostrophe-to-backtick substitution as the password box, applied to the user name that
    ''' createUser inserts.
    ''' </summary>
    Private Sub userid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles userid.TextChanged
        If userid.Text.Contains("'") Then
            userid.Text = userid.Text.Replace("'", "`")
        End If
        userid.SelectionStart = userid.TextLength
    End Sub

    ''' <summary>
    ''' Mirrors password_TextChanged so both boxes get the same substitution; otherwise Button3's
    ''' equality check would fail when the passwords contain an apostrophe.
    ''' </summary>
    Private Sub password2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles password2.TextChanged
        If password2.Text.Contains("'") Then
            password2.Text = password2.Text.Replace("'", "`")
        End If
        password2.SelectionStart = password2.TextLength
    End Sub
End Class
