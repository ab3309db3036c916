Imports System.Collections.Specialized
Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports cspVarSetup.clsVarSetup

Namespace Global.pelnodexModCommon

    ''' <summary>
    ''' Common state and helpers that every screen reads: the host's connection, its SuRec and the
    ''' application folder are handed on by clsPatientInfo.
    ''' </summary>
    Public Module modCommon

        Public myCon As MySqlConnection
        Public WSREC As SuRec
        ''' <summary>The folder that holds temp\, without a trailing separator.</summary>
        Public APPPATH As String = Application.StartupPath

        ''' <summary>
        ''' Runs the query in database db and returns its rows. A failed query throws, so callers
        ''' can log it.
        ''' </summary>
        Public Function My_SELECT(ByVal con As MySqlConnection, ByVal sql As String, ByVal db As String) As DataTable
            Dim dt As New DataTable
            UseDatabase(con, db)
            Using da As New MySqlDataAdapter(sql, con)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' Runs the statement in database db. A failure is logged and gives -1.
        ''' </summary>
        Public Function My_EXECUTE(ByVal con As MySqlConnection, ByVal sql As String, ByVal db As String) As Integer
            Try
                UseDatabase(con, db)
                Using cmd As New MySqlCommand(sql, con)
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                ErrLog2(sql & ControlChars.Lf & ex.Message, True)
                Return -1
            End Try
        End Function

        Private Sub UseDatabase(ByVal con As MySqlConnection, ByVal db As String)
            If con.State <> ConnectionState.Open Then con.Open()
            If Trim(db) <> "" AndAlso Not String.Equals(con.Database, db, StringComparison.OrdinalIgnoreCase) Then
                con.ChangeDatabase(db)
            End If
        End Sub

        ''' <summary>
        ''' Appends the text to APPPATH\ErrLog.txt, with the time in front when withTime is True.
        ''' Nothing is shown to the user.
        ''' </summary>
        Public Sub ErrLog2(ByVal text As String, Optional ByVal withTime As Boolean = True)
            Try
                Dim line As String = If(withTime, Format(Now, "yyyy-MM-dd HH:mm:ss") & " ", "") & text
                File.AppendAllText(Path.Combine(APPPATH, "ErrLog.txt"), line & Environment.NewLine)
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Shows a message box. kind: 1 information, 2 warning, 3 error, 4 question.
        ''' </summary>
        Public Function Msg(ByVal text As String, ByVal buttons As MessageBoxButtons, Optional ByVal kind As Integer = 1, Optional ByVal title As String = "") As DialogResult
            Dim icon As MessageBoxIcon = MessageBoxIcon.None
            Select Case kind
                Case 1
                    icon = MessageBoxIcon.Information
                Case 2
                    icon = MessageBoxIcon.Warning
                Case 3
                    icon = MessageBoxIcon.Error
                Case 4
                    icon = MessageBoxIcon.Question
            End Select
            Return MessageBox.Show(text, title, buttons, icon)
        End Function

        ''' <summary>
        ''' True when a form of that name is open, matched regardless of case; with activate it is
        ''' brought forward.
        ''' </summary>
        Public Function FormActing(ByVal formName As String, Optional ByVal activate As Boolean = False) As Boolean
            For Each f As Form In Application.OpenForms
                If String.Equals(f.Name, formName, StringComparison.OrdinalIgnoreCase) Then
                    If activate Then
                        If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                        f.Activate()
                    End If
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Creates the table in database db when it does not exist: with createSql when given,
        ''' otherwise with the schema shipped as Schema\&lt;table&gt;.sql.
        ''' </summary>
        Public Sub TableCreate(ByVal con As MySqlConnection, ByVal createSql As String, ByVal db As String, ByVal tableName As String)
            If Trim(createSql) = "" Then
                Using s As Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("Schema." & tableName & ".sql")
                    Using r As New StreamReader(s)
                        createSql = r.ReadToEnd()
                    End Using
                End Using
            End If
            My_EXECUTE(con, createSql, db)
        End Sub

        ''' <summary>"255,128,0" gives that colour.</summary>
        Public Function ColorFromArgb_Str(ByVal rgb As String) As Color
            Dim ary() As String = Split(rgb, ",")
            Return Color.FromArgb(CInt(ary(0)), CInt(ary(1)), CInt(ary(2)))
        End Function

        ''' <summary>
        ''' Stores the bounds of the form and of each of its controls as "name,x,y,width,height".
        ''' </summary>
        Public Sub ControlsSize_MakeCollection(ByVal frm As Form, ByRef coll As StringCollection)
            coll = New StringCollection
            coll.Add(BoundsText(frm))
            For Each c As Control In AllControls(frm)
                coll.Add(BoundsText(c))
            Next
        End Sub

        ''' <summary>
        ''' Applies the bounds stored by ControlsSize_MakeCollection; nothing when coll is Nothing.
        ''' </summary>
        Public Sub ControlsSize_Load(ByVal frm As Form, ByVal coll As StringCollection)
            If coll Is Nothing Then Exit Sub
            For Each item As String In coll
                Dim ary() As String = Split(item, ",")
                If ary.Length <> 5 Then Continue For
                Dim target As Control = If(ary(0) = frm.Name, frm, AllControls(frm).FirstOrDefault(Function(c) c.Name = ary(0)))
                If target IsNot Nothing Then
                    target.Bounds = New Rectangle(CInt(ary(1)), CInt(ary(2)), CInt(ary(3)), CInt(ary(4)))
                End If
            Next
        End Sub

        Private Function BoundsText(ByVal c As Control) As String
            Return String.Join(",", c.Name, c.Left, c.Top, c.Width, c.Height)
        End Function

        Friend Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
            For Each c As Control In parent.Controls
                Yield c
                For Each child As Control In AllControls(c)
                    Yield child
                Next
            Next
        End Function

    End Module

End Namespace
