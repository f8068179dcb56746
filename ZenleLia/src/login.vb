Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient

Public Class login
    Dim conn As New OleDbConnection
    Dim sqlconn As New SqlConnection
    Dim cmd As New OleDbCommand
    Dim sqlcmd As New SqlCommand
    Dim sqlda As New SqlDataAdapter
    Dim da As New OleDbDataAdapter
    Dim ds As New DataSet
    Dim sPath As String
    Dim sConn As String
    ''' <summary>
    ''' Set by login_Load to "unlocked" when authKey accepts the saved serial, otherwise "trial"; it
    ''' is Public so other forms can read the licence state.
    ''' </summary>
    Public lockedvar As String

    Private Sub login_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.DoubleBuffered = True
        ' Try to kill the setup.tmp process
        Try
            ' KillProcess ends every running process whose name contains this text, and it also
            ' swallows its own errors, so this Try only guards the call itself.
            KillProcess("setup.tmp")
        Catch ex As Exception

        End Try
        If authKey(My.Settings.serial, "assetmanagement314159265") = True Then
            lockedvar = "unlocked"
        Else
            lockedvar = "trial"
        End If

        ' The per-user application-data folder is stored in settings so that the connection string
        ' below and the file checks point at the same place on every start.
        My.Settings.userfolder = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        My.Settings.assetsdbConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & My.Settings.userfolder & "\assetsdb.mdb; Jet OLEDB:Database Password=assetsdbpass"
        My.Settings.Save()

        ' On a first run the user folder has no database yet, so the copy shipped beside the
        ' executable is copied in. A failed copy is ignored; firstrunSub later reports the missing
        ' file and exits.
        If Not My.Computer.FileSystem.FileExists(My.Settings.userfolder & "\assetsdb.mdb") Then
            Try
                My.Computer.FileSystem.CopyFile(Application.StartupPath & "\assetsdb.mdb", My.Settings.userfolder & "\assetsdb.mdb")
            Catch ex As Exception

            End Try
        End If

        ' version.xml is only written once. When it is absent, the first line of the remote update
        ' file becomes the version text; if the request fails, vNum stays "" and an empty version
        ' element is written.
        If Not My.Computer.FileSystem.FileExists(My.Settings.userfolder & "\version.xml") Then

            Dim webClient As New Net.WebClient
            Dim response As System.IO.StreamReader
            Dim request As System.Net.WebRequest
            Dim loc As Integer
            Dim vNum As String
            Dim sFileURL As String

            vNum = ""
            loc = 1
            sFileURL = "http://updates.example/update.txt"

            Try
                request = System.Net.WebRequest.Create(sFileURL)
                Dim webresponse As System.Net.HttpWebResponse = request.GetResponse
                response = New System.IO.StreamReader(webresponse.GetResponseStream)

                vNum = response.ReadLine
                response.Close()
                webresponse.Close()
            Catch ex As Exception
                vNum = ""
            End Try

            ' The XML goes to a fixed folder under roaming ApplicationData built here, not to
            ' My.Settings.userfolder.
            Dim xmlFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ZenleLia\ZenleLia\1.0.2.0"

            Try
                Dim xmlWriter As New Xml.XmlTextWriter(xmlFolder & "\version.xml", Nothing)

                xmlWriter.WriteStartDocument(True)
                xmlWriter.WriteStartElement("settings")
                xmlWriter.WriteStartElement("version")
                xmlWriter.WriteString(vNum)
                xmlWriter.WriteEndElement()
                xmlWriter.WriteEndElement()
                xmlWriter.WriteEndDocument()
                xmlWriter.Close()
            Catch ex As Exception
                MsgBox("Form1 " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Asks WMI for all Win32_Process instances and terminates each one whose name contains
    ''' processName, ignoring case. For example, "setup.tmp" would also match "mysetup.tmp.exe". Any
    ''' error jumps to ErrHandle; the normal path also falls through to it, where Err.Clear leaves
    ''' nothing for the caller.
    ''' </summary>
    Sub KillProcess(processName As String)
        On Error GoTo ErrHandle
        Dim objWMIService, objItems, objItem, strProcess
        objWMIService = GetObject("winmgmts:")
        objItems = objWMIService.InstancesOf("win32_process")
        For Each objItem In objItems
            strProcess = LCase(Trim(objItem.Name & ""))
            If InStr(1, strProcess, LCase(processName), vbTextCompare) > 0 Then
                objItem.Terminate
            End If
        Next
        objItems = Nothing
        objWMIService = Nothing
ErrHandle:
        Err.Clear
    End Sub

    Private Sub MaskedTextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles MaskedTextBox1.KeyDown
        Dim i As Integer

        Me.Cursor = Cursors.WaitCursor

        ' 13 is the Enter key, so pressing Enter in the password box runs the same login as
        ' Button1.
        If e.KeyValue = 13 Then
            ' In server mode this branch only fills the "assets" table from SQL Server. It does
            ' not compare credentials or open Form1.
            If My.Settings.useserver = "yes" Then
                sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
                sqlcmd.Connection = sqlconn
                sqlcmd.CommandText = "select * from assets"
                sqlda.SelectCommand = sqlcmd
                If Not ds.Tables.Contains("assets") Then ds.Tables.Add("assets")
                ds.Tables("assets").Clear()
                sqlcmd.Connection.Open()
                sqlda.SelectCommand.ExecuteNonQuery()
                sqlda.Fill(ds.Tables("assets"))
                sqlcmd.Connection.Close()
            Else
                Try
                    sConn = My.Settings.assetsdbConnectionString

                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "select * from users"
                    da.SelectCommand = cmd
                    ' A second Add with the same table name throws. Swallowing that lets repeat
                    ' attempts reuse the existing table, and Clear then empties it.
                    Try ' If we have already filled this dataset then we just clear the datatable
                        ds.Tables.Add("users")
                    Catch ex As Exception
                    End Try
                    ds.Tables("users").Clear()
                    conn.Open()
                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(ds.Tables("users"))
                    conn.Close()

                    ' Column 1 is compared with the user name and column 2 with the password. The
                    ' loop runs to Rows.Count inclusive, so the last pass finds no row and the Try
                    ' absorbs its exception. A match shows Form1, but the loop still goes on
                    ' through the rest of the rows.
                    For i = 0 To ds.Tables("users").Rows.Count
                        Try
                            If ds.Tables("users").Rows(i).Item(1).ToString = TextBox1.Text And ds.Tables("users").Rows(i).Item(2).ToString = MaskedTextBox1.Text Then
                                Form1.Show()
                                Me.Hide()
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                Catch ex As Exception
                    ' Any failure in loading the users table, such as a missing file or a bad
                    ' connection string, leads the user to the options form.
                    conn.Close()
                    options.Show()
                End Try
            End If
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Called from login_Shown. The form stays hidden while the users table is read. An empty first
    ''' cell, or no rows at all, sends the user to FirstRun for initial setup. Otherwise the login
    ''' form is shown again.
    ''' </summary>
    Public Sub firstrunSub()
        Me.Visible = False
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\assetsdb.mdb") = True Then
            Dim ds2 As New DataSet
            Dim userper As String
            sConn = My.Settings.assetsdbConnectionString

            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "select * from users"
            da.SelectCommand = cmd
            Try
                ds2.Tables.Add("users")
            Catch ex As Exception
            End Try

            ' Fill opens and closes the connection itself when it is closed. It sits outside any
            ' Try, so a read failure reaches login_Shown.
            da.Fill(ds2.Tables("users"))
            Try
                Try
                    ' Rows(0) throws when the table is empty; the Catch turns that into "" so an
                    ' empty table also leads to FirstRun.
                    userper = ds2.Tables("users").Rows(0).Item(0).ToString
                Catch ex As Exception
                    userper = ""
                End Try
                If userper = "" Or userper = Nothing Then
                    FirstRun.Show()
                    FirstRun.BringToFront()
                Else
                    Me.Visible = True
                    Me.BringToFront()
                End If
            Catch ex As Exception
            End Try
        Else
            MsgBox("The database doesn't seen to be present. Please reinstall...")
            Application.Exit()
        End If

    End Sub

    Private Sub login_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RemoveHandler Shown, AddressOf login_Shown ' Shown comes once; Mono raises it again when firstrunSub shows the window
        firstrunSub()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim i As Integer

        Me.Cursor = Cursors.WaitCursor

        If My.Settings.useserver = "yes" Then
            sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
            sqlcmd.Connection = sqlconn
            sqlcmd.CommandText = "select * from assets"
            sqlda.SelectCommand = sqlcmd
            ds.Tables.Add("assets")
            ds.Tables("assets").Clear()
            sqlcmd.Connection.Open()
            sqlda.SelectCommand.ExecuteNonQuery()
            sqlda.Fill(ds.Tables("assets"))
            sqlcmd.Connection.Close()
        Else
            ' This local connection hides the class field, and the Finally below closes it whether
            ' or not Fill succeeds.
            Dim conn As OleDbConnection
            sConn = My.Settings.assetsdbConnectionString

            conn = New OleDbConnection
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "select * from users"
            da.SelectCommand = cmd
            Try ' If we have already filled this dataset then we just clear the datatable
                ds.Tables.Add("users")
            Catch ex As Exception
            End Try
            ds.Tables("users").Clear()
            Try
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("users"))
            Catch ex As Exception
                options.Show()
            Finally
                conn.Close()
            End Try

            ' The row-matching rules are the same as in MaskedTextBox1_KeyDown, including the
            ' inclusive upper bound that the Try absorbs.
            For i = 0 To ds.Tables("users").Rows.Count
                Try
                    If ds.Tables("users").Rows(i).Item(1).ToString = TextBox1.Text And ds.Tables("users").Rows(i).Item(2).ToString = MaskedTextBox1.Text Then
                        Form1.Show()
                        Me.Hide()
                    End If
                Catch ex As Exception

                End Try
            Next
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Shared Sub AddShield(ByVal button As Button)
        ' The button must use FlatStyle.System before the BCM_SETSHIELD message can draw the
        ' shield icon. An lParam of 1 turns the icon on.
        button.FlatStyle = FlatStyle.System
        Const BCM_SETSHIELD As UInteger = &H160C
        Dim lResult As UInteger = Win32.SendMessage(button.Handle, BCM_SETSHIELD, 0, 1)
    End Sub

    ''' <summary>
    ''' Returns True for letters A through L, case-insensitive, since "A" gives 0 and "L" gives 11.
    ''' From "M" on it returns False. Characters below "A", such as digits, give a negative value
    ''' and so also return True.
    ''' </summary>
    Private Function getPlusMinus(chrr) As Boolean
        chrr = UCase(chrr)
        If Asc(chrr) - 65 < 12 Then
            getPlusMinus = True
        Else
            getPlusMinus = False
        End If
    End Function

    ''' <summary>
    ''' Builds four groups of five random characters; each is a letter from A to Y or a digit from 0
    ''' to 8. A " - " follows every fifth character, including the twentieth. The signed ASCII sum
    ''' of that whole string, times acc, gives the fifth group. authKey rebuilds the same string by
    ''' blanking section 4, so the two must stay in step.
    ''' </summary>
    Function genNumber(appName)
        Dim acc As Long
        Dim i As Integer
        Dim keyPart As String
        Dim genPart As Long
        Dim seedNumber As Integer

        For i = 1 To Len(appName) - 0
            acc = acc + Val(Asc(Mid(appName, i, 1)))
        Next
        ' The date and time digits are joined into one string, which is turned into a number; its
        ' fifth root sets how many Rnd values are thrown away before the key is drawn.
        seedNumber = Int(Math.Pow(DateAndTime.Day(Today) & Month(Today) & Year(Today) & Hour(Today) & Minute(Today) & Second(Today), 1 / 5))
        For i = 0 To Int(seedNumber + Minute(Today) & Second(Today))
            Rnd()
        Next
        keyPart = ""
        For i = 1 To 20
            If Rnd() < 0.5 Then keyPart = keyPart & Chr(Int(Rnd() * 25) + 65) Else keyPart = keyPart & Int(Rnd() * 9)
            If Int(i / 5) = i / 5 And i <> 25 Then keyPart = keyPart & " - "
        Next
        For i = 1 To Len(keyPart) - 0
            ' For positions before the last character of appName, the sign comes from getPlusMinus
            ' of that character. Later positions subtract on even indexes and add on odd ones.
            If i < Len(appName) Then
                If getPlusMinus(Mid(appName, i, 1)) = False Then
                    genPart = genPart + Val(Asc(Mid(keyPart, i, 1)))
                Else
                    genPart = genPart - Val(Asc(Mid(keyPart, i, 1)))
                End If
            Else
                If Int(i / 2) = i / 2 Then
                    genPart = genPart - Val(Asc(Mid(keyPart, i, 1)))
                Else
                    genPart = genPart + Val(Asc(Mid(keyPart, i, 1)))
                End If
            End If
        Next

        If genPart < 0 Then genPart = -(genPart)

        ' The first five characters of the product are kept, padded with "JSDEU" when the product
        ' is short. For example, 40 × 131 = 5240 gives "5240J".
        keyPart = keyPart & Mid(CStr(genPart * acc) & "JSDEU", 1, 5)

        genNumber = UCase(keyPart)
    End Function

    ''' <summary>
    ''' The key is split on " - ". Section 4 is blanked and the sections are rejoined, which gives
    ''' the string genNumber summed. The signed sum is recomputed, and the first five characters of
    ''' acc × chkSeg are compared with section 4. A key with fewer than five sections raises an
    ''' error, and oops returns the default False.
    ''' </summary>
    Public Function authKey(key, appName) As Boolean
        On Error GoTo oops

        Dim i As Integer, acc As Long
        Dim chkCh As String
        Dim keySections() As String
        Dim seg As Long, chkSeg As Long
        key = UCase(key)

        ' acc is the sum of the ASCII codes of appName; for example, "AB" gives 65 + 66 = 131.
        For i = 1 To Len(appName) - 0
            acc = acc + Val(Asc(Mid(appName, i, 1)))
        Next

        keySections = Split(key, " - ")
        keySections(4) = ""

        chkCh = Join(keySections, " - ")

        For i = 1 To Len(chkCh) - 0
            If i < Len(appName) Then
                If getPlusMinus(Mid(appName, i, 1)) = False Then
                    chkSeg = chkSeg + Val(Asc(Mid(chkCh, i, 1)))
                Else
                    chkSeg = chkSeg - Val(Asc(Mid(chkCh, i, 1)))
                End If
            Else
                If Int(i / 2) = i / 2 Then
                    chkSeg = chkSeg - Val(Asc(Mid(chkCh, i, 1)))
                Else
                    chkSeg = chkSeg + Val(Asc(Mid(chkCh, i, 1)))
                End If
            End If
        Next
        If chkSeg < 0 Then chkSeg = -(chkSeg)

        keySections = Split(key, " - ")

        Debug.Print(chkSeg)
        Debug.Print(Val(keySections(4)) / acc)

        ' This result is always overwritten by the five-character comparison below, which alone
        ' decides the return value.
        If chkSeg = Val(keySections(4)) / acc Then
            authKey = True
        Else
            authKey = False
        End If

        Debug.Print(Mid(CStr(acc * chkSeg) & "JSDEU", 1, 5))
        Debug.Print(keySections(4))

        If Mid(CStr(acc * chkSeg) & "JSDEU", 1, 5) = keySections(4) Then
            authKey = True
        Else
            authKey = False
        End If
        Exit Function

oops:
        Return authKey
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Resp = MessageBox.Show("Are you sure you want to quit?", "Quit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' The form closes only after a Yes; any other answer leaves the login open.
        If Resp = vbYes Then
            Try
                Me.Close()
            Catch ex As Exception

            End Try
        Else
            Exit Sub
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text.Contains("'") Then
            ' Each apostrophe becomes a backtick. Assigning Text raises TextChanged again, but
            ' that second pass finds no apostrophe and stops. The caret is then moved to the end,
            ' because the assignment resets it.
            TextBox1.Text = TextBox1.Text.Replace("'", "`")
        End If
        TextBox1.SelectionStart = TextBox1.TextLength
    End Sub

    Private Sub MaskedTextBox1_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox1.TextChanged
        If MaskedTextBox1.Text.Contains("'") Then
            MaskedTextBox1.Text = MaskedTextBox1.Text.Replace("'", "`")
        End If
        ' The same apostrophe replacement and caret repositioning as for TextBox1, applied to the
        ' password box.
        MaskedTextBox1.SelectionStart = MaskedTextBox1.TextLength
    End Sub
End Class
