Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports cspVarSetup.clsVarSetup

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test plumbing: one UI thread for all WinForms work (as WinForms under Mono wants), the MariaDB
''' of the README's test command, and reading and answering the message boxes a path raises.
''' </summary>
Friend Module TestHost

    ''' <summary>
    ''' Never completed, so the one UI thread consumes it for the whole run; being a background
    ''' thread it does not hold the process open.
    ''' </summary>
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread
    ''' <summary>
    ''' A connection of its own for test SQL, apart from HostCon, which the code under test uses.
    ''' </summary>
    Private ReadOnly Db As New MySqlConnection(Environment.GetEnvironmentVariable("OBSATRO_CONNECTION"))
    ''' <summary>The host's connection, handed to clsPatientInfo.</summary>
    Private ReadOnly HostCon As New MySqlConnection(Environment.GetEnvironmentVariable("OBSATRO_CONNECTION"))
    Public ReadOnly AppDir As String = Path.Combine(Path.GetTempPath(), "obsaTroTests")

    ''' <summary>Runs body on the UI thread; the forms it leaves open are disposed afterwards.</summary>
    Public Sub OnUi(body As Action)
        ' The lock ensures that only one UI thread is ever started, even if tests run at once.
        SyncLock work
            If uiThread Is Nothing Then
                Directory.CreateDirectory(Path.Combine(AppDir, "temp"))
                uiThread = New Thread(Sub()
                                          For Each a In work.GetConsumingEnumerable()
                                              a()
                                          Next
                                      End Sub)
                ' WinForms needs a single-threaded apartment for its forms and dialogs.
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.IsBackground = True
                uiThread.Start()
            End If
        End SyncLock
        ' Captured on the UI thread and rethrown on the test thread, so the failure keeps its
        ' original stack trace.
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             ' Each body starts with both definition tables present and empty.
                             For Each table In {"pinfo", "pinfoitems"}
                                 pelnodexModCommon.modCommon.TableCreate(HostCon, "", "CS2002", table)
                                 Exec("DELETE FROM " & table)
                             Next
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             ' Copied with ToList because disposing a form removes it from
                             ' OpenForms while the loop runs.
                             For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                 f.Dispose()
                             Next
                             ' Set in Finally, so the waiting test thread is released even when
                             ' body throws.
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        Try
            If failure IsNot Nothing Then failure.Throw()
        Finally
            ' Cleanup runs on the test thread after the body, whether it failed or not.
            RemoveTestRows()
        End Try
    End Sub

    ''' <summary>
    ''' Removes what the tests add to the host's tables (forms coded T..., charts J... and R...), so that
    ''' these hold only what stubs/hosttables.sql loads.
    ''' </summary>
    Private Sub RemoveTestRows()
        Exec("DELETE FROM emr.mrform WHERE mrf_code LIKE 'T%'")
        Exec("DELETE FROM emr.emrchartforms WHERE ecf_chart REGEXP '^[JR]'")
        ' These are the per-form tables that the tests create for codes T5 and T6.
        Exec("DROP TABLE IF EXISTS emr.emrfT5, emr.emrfT6")
        Exec("DELETE FROM it WHERE it_chart REGEXP '^[JR]'")
        Exec("DELETE FROM ltcdrglist WHERE ldl_chart REGEXP '^[JR]'")
    End Sub

    Public Function Rec() As SuRec
        Dim r As New SuRec
        ' Matches the database that Command switches to, so the host and the tests see the same
        ' tables.
        r.DBDir = "CS2002"
        Return r
    End Function

    Public Function OpenEntry() As frmPatientInfobase
        Call New clsPatientInfo().pInfoBase(HostCon, Rec(), Nothing, AppDir)
        ' Single fails unless exactly one entry form is open, which OnUi's disposal between tests
        ' keeps true.
        Return Application.OpenForms.OfType(Of frmPatientInfobase)().Single()
    End Function

    Public Function ShowInfo(chart As String, ymd As String, Optional bounds As Rectangle = Nothing) As FrmPatientInfo
        ' A False result yields Nothing instead of a form; the default bounds are an empty
        ' Rectangle.
        If Not New clsPatientInfo().patientInformation(HostCon, Rec(), chart, ymd, bounds, Nothing, AppDir) Then Return Nothing
        Return Application.OpenForms.OfType(Of FrmPatientInfo)().Single()
    End Function

    ''' <summary>Runs sql with the values as @p0, @p1, ... in database CS2002.</summary>
    Public Function Query(sql As String, ParamArray values() As Object) As DataTable
        Dim dt As New DataTable
        ' Disposing the command and adapter leaves the shared connection open for the next call.
        Using cmd = Command(sql, values), da As New MySqlDataAdapter(cmd)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Public Sub Exec(sql As String, ParamArray values() As Object)
        Using cmd = Command(sql, values)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Command(sql As String, values() As Object) As MySqlCommand
        ' Opened lazily on first use and kept open; the database is set on each call, since tables
        ' without a prefix are looked up there.
        If Db.State <> ConnectionState.Open Then Db.Open()
        Db.ChangeDatabase("CS2002")
        Dim cmd As New MySqlCommand(sql, Db)
        For i = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Return cmd
    End Function

    ''' <summary>A definition row of pinfo, with its attributes as (name, type) pairs.</summary>
    Public Sub Define(seq As Integer, type As String, name As String, form As String, ParamArray attrs() As String)
        ' Pads to six so a(0)..a(5) exist; for example ("ldl_adl", "1") becomes ldl_adl, 1, "",
        ' "", "", "".
        Dim a = attrs.Concat(Enumerable.Repeat("", 6)).ToArray()
        Exec("INSERT INTO pinfo (pi_seq, pi_type, pi_name, pi_form, pi_formname, pi_attr1, pi_attrtype1, pi_attr2, pi_attrtype2, pi_attr3, pi_attrtype3) " &
             "VALUES (@p0, @p1, @p2, @p3, @p2, @p4, @p5, @p6, @p7, @p8, @p9)", seq, type, name, form, a(0), a(1), a(2), a(3), a(4), a(5))
    End Sub

    Public Sub DefineItem(seq As Integer, attr As String, itemSeq As Integer, name As String, min As Double, max As Double,
                          Optional format As String = "", Optional fore As String = "", Optional back As String = "")
        Exec("INSERT INTO pinfoitems (pii_piseq, pii_attr, pii_seq, pii_name, pii_min, pii_max, pii_format, pii_forecolor, pii_backcolor) " &
             "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)", seq, attr, itemSeq, name, min, max, format, fore, back)
    End Sub

    ''' <summary>
    ''' Runs action; each message box it raises is read and answered with reply. Gives the texts.
    ''' </summary>
    Public Function Answering(action As Action, Optional reply As DialogResult = DialogResult.OK) As List(Of String)
        Dim texts As New List(Of String)
        ' A WinForms timer ticks on this UI thread; a modal box's own message loop keeps it
        ' ticking while action is blocked in the box.
        Using t As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   ' The box is found by its class name, and its text is read from
                                   ' a private field.
                                   For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                       texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                       ' Setting DialogResult closes the modal box, which lets
                                       ' action continue.
                                       box.DialogResult = reply
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>Raises a control's event the way its own code does, through its On... method.</summary>
    Public Sub Raise(target As Object, onMethod As String, e As EventArgs)
        ' Calling the protected On... method goes through the control's own handling, as a real
        ' event would.
        target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Public Function Keys(combo As ComboBox) As String()
        ' Every item must be a KeyValuePair(Of String, String), or Cast throws; keys are returned
        ' in item order.
        Return combo.Items.Cast(Of KeyValuePair(Of String, String)).Select(Function(kv) kv.Key).ToArray()
    End Function

End Module
