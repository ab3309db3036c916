' Maintains definitions kept in the pinfo table, each with up to three attributes whose item rows
' live in pinfoitems, through a list grid, an edit area and three attribute tabs. The definition
' type picks where the form list comes from: a fixed table for type "0", or the emr.mrform table
' for type "1". The form then picks where attribute names come from: table columns or XML element
' names. Saving writes the header row, then replaces all of its item rows. Double-clicking a list
' row reloads the edit area, and every save, delete or cancel resets the form and reloads the
' list. A shared array of known colors feeds the nested color combo editor.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Xml
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports pelnodexModCommon

Public Class frmPatientInfobase
    ''' <summary>
    ''' Stays True until Load has bound the combos, so the type-change and attribute-enter handlers
    ''' ignore events raised while the form is being set up.
    ''' </summary>
    Dim OpenFlag As Boolean = True

    ''' <summary>
    ''' Attribute slot i (0 to 2) uses element i of this array and the two combo arrays below, and
    ''' tab i of stabMain. These arrays must stay parallel.
    ''' </summary>
    Private Function SpreadAttr() As FpSpread()
        Return {Me.sprAttr1, Me.sprAttr2, Me.sprAttr3}
    End Function

    Private Function ComboAttr() As ComboBoxEx()
        Return {Me.cmbAttr1, Me.cmbAttr2, Me.cmbAttr3}
    End Function

    Private Function ComboAttrType() As ComboBoxEx()
        Return {Me.cmbAttrType1, Me.cmbAttrType2, Me.cmbAttrType3}
    End Function

    ''' <summary>
    ''' Binds the type combo to keys "0" and "1" and each attribute-type combo to keys "1" to "3".
    ''' The keys are what save checks and what gets stored; the values are display text only.
    ''' </summary>
    Private Sub ComboBox_Setting()
        Dim dics As New Dictionary(Of String, String)

        With Me.cmbType
            dics.Add("0", "장기요양점검표")
            dics.Add("1", "EMR서식")

            .DataSource = New BindingSource(dics, Nothing)
            .DisplayMember = "Value"
            .ValueMember = "Key"
            .SelectedIndex = -1

            dics = New Dictionary(Of String, String)
            dics.Add("1", "텍스트")
            dics.Add("2", "결과범위")
            dics.Add("3", "포멧형식")

        End With

        For i As Integer = 0 To 2
            With ComboAttrType()(i)
                .DataSource = New BindingSource(dics, Nothing)
                .DisplayMember = "Value"
                .ValueMember = "Key"
                .SelectedIndex = -1
            End With
        Next
    End Sub

    ''' <summary>
    ''' Resets the edit area for a new entry. The sequence box shows the next free number, and each
    ''' grid is emptied and regrown to a fixed row count: 100 per attribute grid and 500 for the
    ''' list.
    ''' </summary>
    Private Sub baseClear()
        Dim sprObj As FpSpread
        Dim sht As SheetView

        ' Reads the database, so the proposed sequence reflects rows saved since the last reset.
        Me.txt_Seq.Text = maxSeqSeek()
        Me.txtName.Text = ""
        Me.cmbType.SelectedIndex = -1
        Me.cmbForm.SelectedIndex = -1

        For i As Integer = 0 To 2
            ComboAttr()(i).SelectedIndex = -1
            ComboAttrType()(i).SelectedIndex = -1
            sht = SpreadAttr()(i).Sheets(0)
            ' Clears the cell contents before the row count drops to zero, so regrown rows come
            ' back blank.
            If sht.RowCount > 0 Then sht.ClearRange(0, 0, sht.RowCount, sht.ColumnCount, True)
            sht.RowCount = 0
            sht.RowCount = 100
            sht = Nothing
        Next

        sprObj = Me.sprList
        sht = sprObj.ActiveSheet
        If sht.RowCount > 0 Then sht.ClearRange(0, 0, sht.RowCount, sht.ColumnCount, True)
        sht.RowCount = 0
        sht.RowCount = 500

        Me.stabMain.SelectedTabIndex = 0


    End Sub

    ''' <summary>
    ''' Writes one grid row per pinfo row in sequence order. Each row's Tag holds the full record,
    ''' which the double-click handler reads back.
    ''' </summary>
    Private Sub listLoad()
        Dim dt As New DataTable
        Dim sql As String
        Dim pinfoR As New modPatientInfo.pInfoRecord
        Dim sht As SheetView
        Dim g As Integer = 0

        sql = ""
        sql &= ControlChars.Lf & "SELECT * "
        sql &= ControlChars.Lf & "FROM pinfo "
        sql &= ControlChars.Lf & "ORDER BY pi_seq ASC "

        dt = modCommon.My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            sht = Me.sprList.Sheets(0)
            For Each row As DataRow In dt.Rows
                pinfoR = modPatientInfo.pInfoReadFromRs(row)

                sht.Cells(g, sht.Columns("순번").Index).Value = pinfoR.Seq
                sht.Cells(g, sht.Columns("형식").Index).Value = modPatientInfo.piTypeNameSeek(pinfoR.Type)
                sht.Cells(g, sht.Columns("이름").Index).Value = pinfoR.pName
                sht.Cells(g, sht.Columns("폼(테이블)").Index).Value = pinfoR.Form
                sht.Cells(g, sht.Columns("폼이름").Index).Value = pinfoR.formName
                sht.Cells(g, sht.Columns("항목1").Index).Value = pinfoR.Attr(0)
                sht.Cells(g, sht.Columns("항목2").Index).Value = pinfoR.Attr(1)
                sht.Cells(g, sht.Columns("항목3").Index).Value = pinfoR.Attr(2)
                sht.Cells(g, sht.Columns("타입1").Index).Value = pinfoR.attrType(0)
                sht.Cells(g, sht.Columns("타입2").Index).Value = pinfoR.attrType(1)
                sht.Cells(g, sht.Columns("타입3").Index).Value = pinfoR.attrType(2)
                sht.Cells(g, sht.Columns("type").Index).Value = pinfoR.Type

                ' The Tag is the only link from a grid row to its record; the visible cells are
                ' not read back.
                sht.Rows(g).Tag = pinfoR
                g += 1
            Next
            sht = Nothing
        End If

        dt = Nothing


    End Sub

    ''' <summary>
    ''' Returns one past the largest pi_seq. IFNULL makes an empty table give 0 and so 1, and a
    ''' maximum of 7 gives 8. The zero-row branch is a fallback for the same result.
    ''' </summary>
    Private Function maxSeqSeek() As Long
        Dim rtn As Long
        Dim dt As New DataTable
        Dim sql As String

        sql = ""
        sql &= ControlChars.Lf & "SELECT IFNULL(MAX(pi_seq), 0) AS maxseq"
        sql &= ControlChars.Lf & "FROM pinfo"

        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            rtn = 1
        Else
            rtn = dt.Rows(0)("maxseq") + 1
        End If

        dt = Nothing

        Return rtn
    End Function

    ''' <summary>
    ''' Nothing becomes an empty string. Other text is escaped with MySqlHelper so it can sit inside
    ''' the single-quoted literals built by the SQL in this form.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Appends one item record to piR.piiR for each grid row with a non-blank 이름, starting just
    ''' past the current upper bound. Items from later attributes therefore follow those already
    ''' collected. Returns False at the first row that fails its check, after showing a message
    ''' naming the 1-based row.
    ''' </summary>
    Private Function pInfoItemsAdd(ByRef piR As modPatientInfo.pInfoRecord, Inx As Long, sprObj As FpSpread) As Boolean
        Dim rtn As Boolean = False
        Dim piiR As New modPatientInfo.pInfoItemsRecord
        Dim iSeq As Long = 0
        Dim s As Long = 0
        Dim sht As SheetView

        s = UBound(piR.piiR) + 1
        rtn = True

        iSeq = 0
        sht = sprObj.Sheets(0)
        ' Only scans up to the last row holding data, so blank rows at the end of the 100-row grid
        ' cost nothing.
        For i = 0 To sht.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If Trim(sht.Cells(i, sht.Columns("이름").Index).Value) <> "" Then
                ReDim Preserve piR.piiR(s)

                pInfoItemsRecordClear(piiR)
                piiR.piSeq = piR.Seq
                piiR.Attr = piR.Attr(Inx)
                piiR.Name = Trim(sht.Cells(i, sht.Columns("이름").Index).Value)

                ' Checks depend on the attribute's type. Type "2" needs bounds where min is not
                ' above max; type "3" needs a format; type "1" is only a name.
                Select Case Trim(piR.attrType(Inx))
                    Case "2"
                        If Trim(piiR.Name) = "" Then
                            Msg((i + 1) & "줄의 이름입력을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                            rtn = False
                            Exit For
                        End If

                        ' A non-numeric or empty bound counts as 0. So a lower bound of 5 with an
                        ' empty upper bound gives min 5 and max 0, and the row is rejected.
                        piiR.Min = 0
                        If IsNumeric(sht.Cells(i, sht.Columns("하한").Index).Value) Then
                            piiR.Min = sht.Cells(i, sht.Columns("하한").Index).Value
                        End If
                        piiR.Max = 0
                        If IsNumeric(sht.Cells(i, sht.Columns("상한").Index).Value) Then
                            piiR.Max = sht.Cells(i, sht.Columns("상한").Index).Value
                        End If
                        If piiR.Min > piiR.Max Then
                            Msg((i + 1) & "줄의 하한값이 상한값보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
                            rtn = False
                            Exit For
                        End If

                    Case "3"
                        piiR.Format = Trim(sht.Cells(i, sht.Columns("포맷").Index).Value)
                        If Trim(piiR.Format) = "" Then
                            Msg((i + 1) & "줄의 포맷내용을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                            rtn = False
                            Exit For
                        End If

                End Select

                Dim c = New Color
                Dim ColorVal = sht.Cells(i, sht.Columns("글자색").Index).Value
                ' An empty cell becomes the default Color, so the stored color stays as the
                ' cleared record left it. A set color is stored as "R,G,B", so red becomes
                ' "255,0,0".
                c = If(ColorVal Is Nothing, Nothing, DirectCast(ColorVal, Color))
                If c <> Nothing Then
                    piiR.foreColor = String.Format("{0},{1},{2}", c.R, c.G, c.B)
                End If

                ColorVal = sht.Cells(i, sht.Columns("배경색").Index).Value
                c = If(ColorVal Is Nothing, Nothing, DirectCast(ColorVal, Color))
                If c <> Nothing Then
                    piiR.backColor = String.Format("{0},{1},{2}", c.R, c.G, c.B)
                End If


                ' Item sequence numbers restart at 1 for each attribute, because iSeq is local to
                ' this call.
                iSeq += 1
                piiR.Seq = iSeq

                piR.piiR(s) = piiR
                s += 1

            End If
        Next
        sht = Nothing

        Return rtn

    End Function

    ''' <summary>
    ''' Returns True without reading the row.
    ''' </summary>
    Private Function pInfoRead(Row As DevComponents.DotNetBar.SuperGrid.GridRow) As Boolean
        Dim rtn As Boolean = True

        Return rtn
    End Function

    ''' <summary>
    ''' Fills one attribute grid with the stored items for that record's sequence and attribute
    ''' name, in pii_seq order. It reads the database, not the record in the row Tag.
    ''' </summary>
    Private Sub pInfoItemsDisplay(sprObj As FpSpread, piR As modPatientInfo.pInfoRecord, Inx As Integer)
        Dim dt As New DataTable
        Dim sql As String = ""
        Dim piiR As New modPatientInfo.pInfoItemsRecord
        Dim g As Integer = 0

        ' Dropping to zero rows before going back to 100 removes what the previous record showed.
        sprObj.Sheets(0).RowCount = 0
        sprObj.Sheets(0).RowCount = 100

        sql = ""
        sql &= ControlChars.Lf & "SELECT *"
        sql &= ControlChars.Lf & "FROM pinfoitems "
        sql &= ControlChars.Lf & "WHERE pii_piseq = " & piR.Seq & " "
        sql &= ControlChars.Lf & "  AND pii_attr = '" & SqlText(piR.Attr(Inx)) & "' "
        sql &= ControlChars.Lf & "ORDER BY pii_seq ASC "

        dt = My_SELECT(myCon, sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Dim sht As SheetView = sprObj.Sheets(0)
            Dim ary() As String = {}

            Dim dsColor As New Color
            Dim dfColor As New Color

            For Each row As DataRow In dt.Rows
                piiR = modPatientInfo.pInfoItemsReadFromRs(row)
                sht.Cells(g, sht.Columns("이름").Index).Value = piiR.Name
                sht.Cells(g, sht.Columns("하한").Index).Value = piiR.Min
                sht.Cells(g, sht.Columns("상한").Index).Value = piiR.Max
                sht.Cells(g, sht.Columns("포맷").Index).Value = piiR.Format

                ' Rebuilds colors from the "R,G,B" text written by pInfoItemsAdd. Text without a
                ' comma falls back to black text or a white background. A part that cannot convert
                ' throws, and the empty Catch leaves that row's color cells unset while the row
                ' still counts.
                Try
                    If piiR.foreColor <> "" Then
                        If InStr(piiR.foreColor, ",") = 0 Then
                            dsColor = System.Drawing.Color.FromArgb(0, 0, 0)
                        Else
                            ary = Split(piiR.foreColor, ",")
                            dsColor = System.Drawing.Color.FromArgb(ary(0), ary(1), ary(2))
                        End If

                        sht.Cells(g, sht.Columns("글자색").Index).Value = dsColor
                    End If
                    If piiR.backColor <> "" Then
                        piiR.foreColor = "&" & piiR.backColor
                        If InStr(piiR.backColor, ",") = 0 Then
                            dfColor = System.Drawing.Color.FromArgb(255, 255, 255)
                        Else
                            ary = Split(piiR.backColor, ",")
                            dfColor = System.Drawing.Color.FromArgb(ary(0), ary(1), ary(2))
                        End If

                        sht.Cells(g, sht.Columns("배경색").Index).Value = dfColor
                    End If
                Catch ex As Exception

                End Try

                g += 1
            Next
            sht = Nothing
        End If

        dt = Nothing

    End Sub

    ''' <summary>
    ''' The order matters here. The shared color list is built first, the hidden list columns and
    ''' combo bindings are set up next, and only then is OpenFlag cleared. Clearing it last keeps
    ''' binding from firing the form-list and attribute loaders.
    ''' </summary>
    Private Sub frmPatientInfobase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)

        Dim colorValues As KnownColor()
        ' Every KnownColor value is turned into a Color, so the nested combo lists all named
        ' colors in enum order.
        colorValues = [Enum].GetValues(GetType(KnownColor))
        _colors = New Color(colorValues.Length - 1) {}
        For i As Integer = 0 To colorValues.Length - 1
            _colors(i) = System.Drawing.Color.FromKnownColor(colorValues(i))
        Next

        With Me.sprList.Sheets(0)
            .Columns(.Columns("타입1").Index).Visible = False
            .Columns(.Columns("타입2").Index).Visible = False
            .Columns(.Columns("타입3").Index).Visible = False
            .Columns(.Columns("form").Index).Visible = False
            .Columns(.Columns("type").Index).Visible = False
        End With
        Me.stabMain.SelectedTabIndex = 0

        ComboBox_Setting()

        OpenFlag = False

        baseClear()
        listLoad()

    End Sub

    ''' <summary>
    ''' All checks run before any SQL: sequence, type, name, form, and each filled attribute with
    ''' its items. Any failure leaves the database unchanged.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim pinfoR As New modPatientInfo.pInfoRecord
        Dim sql As String
        Dim iSeq As Long = 0

        pInfoRecordClear(pinfoR)

        pinfoR.Seq = 0
        ' A non-numeric sequence stays 0 and is rejected just below.
        If IsNumeric(Me.txt_Seq.Text) Then
            pinfoR.Seq = Me.txt_Seq.Text

        End If
        If pinfoR.Seq = 0 Then
            Msg("순번을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        pinfoR.Type = Me.cmbType.SelectedValue
        Select Case Trim(pinfoR.Type)
            Case "0", "1"
            Case Else
                Msg("형식을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
        End Select

        pinfoR.pName = Trim(Me.txtName.Text)
        If Trim(pinfoR.pName) = "" Then
            Msg("이름을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The display text and the key are both kept, so the list can show the form name without a
        ' lookup.
        pinfoR.formName = Me.cmbForm.Text
        pinfoR.Form = Me.cmbForm.SelectedValue
        If Trim(pinfoR.Form) = "" Then
            Msg("폼(테이블)을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim s As Object
        ' Only attributes whose combo has text are stored. A slot left blank keeps the value set
        ' by pInfoRecordClear and adds no items.
        For i As Integer = 0 To 2
            If ComboAttr()(i).Text <> "" Then
                s = ComboAttrType()(i).SelectedValue
                ' s is typed Object, so these comparisons are late-bound. A combo with nothing
                ' selected fails this check.
                If Not (s = "1" OrElse s = "2" OrElse s = "3") Then
                    Msg("데이터형식을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                pinfoR.Attr(i) = ComboAttr()(i).Text
                pinfoR.attrType(i) = ComboAttrType()(i).SelectedValue
                ' Items are gathered into pinfoR here, so a failing grid row stops the save before
                ' anything is written.
                If pInfoItemsAdd(pinfoR, i, SpreadAttr()(i)) = False Then Exit Sub
            End If
        Next

        ' REPLACE overwrites any existing header with the same key. attrName and Etc are never set
        ' by this form, so they are written as pInfoRecordClear left them.
        sql = ""
        sql &= ControlChars.Lf & "REPLACE INTO pinfo "
        sql &= ControlChars.Lf & "      ( pi_seq, pi_type, pi_name, pi_form, pi_formname, pi_attr1, pi_attr2, pi_attr3, pi_attrtype1, pi_attrtype2, pi_attrtype3"
        sql &= ControlChars.Lf & "      , pi_attrname1, pi_attrname2, pi_attrname3, pi_etc1, pi_etc2, pi_etc3 ) "
        sql &= ControlChars.Lf & " VALUES ( "
        sql &= ControlChars.Lf & "       " & pinfoR.Seq & ", '" & SqlText(pinfoR.Type) & "', '" & SqlText(pinfoR.pName) & "', '" & SqlText(pinfoR.Form) & "', '" & SqlText(pinfoR.formName) & "', '" & SqlText(pinfoR.Attr(0)) & "', '" & SqlText(pinfoR.Attr(1)) & "', '" & SqlText(pinfoR.Attr(2)) & "'"
        sql &= ControlChars.Lf & "      , '" & SqlText(pinfoR.attrType(0)) & "', '" & SqlText(pinfoR.attrType(1)) & "', '" & SqlText(pinfoR.attrType(2)) & "', '" & SqlText(pinfoR.attrName(0)) & "', '" & SqlText(pinfoR.attrName(1)) & "', '" & SqlText(pinfoR.attrName(2)) & "'"
        sql &= ControlChars.Lf & "      , '" & SqlText(pinfoR.Etc1) & "', '" & SqlText(pinfoR.Etc2) & "', '" & SqlText(pinfoR.Etc3) & "' ) "

        My_EXECUTE(myCon, sql, WSREC.DBDir)

        ' All old items for the sequence are deleted before the current ones are inserted. Items
        ' of an attribute that was cleared or renamed therefore do not survive.
        sql = ""
        sql &= ControlChars.Lf & "DELETE FROM pinfoitems "
        sql &= ControlChars.Lf & " WHERE pii_piseq = " & pinfoR.Seq & " "

        My_EXECUTE(myCon, sql, WSREC.DBDir)

        ' Writes one row per collected item. Each item row copies the header's Etc values into its
        ' own pii_etc columns.
        For i As Long = 0 To UBound(pinfoR.piiR)
            sql = ""
            sql &= ControlChars.Lf & "REPLACE INTO pinfoitems "
            sql &= ControlChars.Lf & "      ( pii_piseq, pii_attr, pii_seq, pii_name, pii_min, pii_max, pii_format, pii_forecolor, pii_backcolor, pii_etc1, pii_etc2, pii_etc3 ) "
            sql &= ControlChars.Lf & " VALUES ( "
            sql &= ControlChars.Lf & "      " & pinfoR.piiR(i).piSeq & ", '" & SqlText(pinfoR.piiR(i).Attr) & "', " & pinfoR.piiR(i).Seq & ", '" & SqlText(pinfoR.piiR(i).Name) & "', " & pinfoR.piiR(i).Min & ""
            sql &= ControlChars.Lf & "      , " & pinfoR.piiR(i).Max & ", '" & SqlText(pinfoR.piiR(i).Format) & "', '" & SqlText(pinfoR.piiR(i).foreColor) & "', '" & SqlText(pinfoR.piiR(i).backColor) & "', '" & SqlText(pinfoR.Etc1) & "'"
            sql &= ControlChars.Lf & "      , '" & SqlText(pinfoR.Etc2) & "', '" & SqlText(pinfoR.Etc3) & "' ) "

            My_EXECUTE(myCon, sql, WSREC.DBDir)

        Next

        baseClear()
        listLoad()

    End Sub

    ''' <summary>
    ''' Uses the same sequence, type and name checks as save, then removes the header and its items
    ''' after confirmation. Only the sequence decides which rows go.
    ''' </summary>
    Private Sub btn_mDelete_Click(sender As Object, e As EventArgs) Handles btn_mDelete.Click
        Dim pinfoR As New modPatientInfo.pInfoRecord
        Dim sql As String

        pInfoRecordClear(pinfoR)

        pinfoR.Seq = 0
        If IsNumeric(Me.txt_Seq.Text) Then
            pinfoR.Seq = Me.txt_Seq.Text

        End If
        If pinfoR.Seq = 0 Then
            Msg("순번을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        pinfoR.Type = Me.cmbType.SelectedValue
        Select Case Trim(pinfoR.Type)
            Case "0", "1"
            Case Else
                Msg("형식을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
        End Select

        pinfoR.pName = Trim(Me.txtName.Text)
        If Trim(pinfoR.pName) = "" Then
            Msg("이름을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Any answer other than No goes ahead with the delete.
        If Msg(pinfoR.pName & "을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.No Then
            sql = ""
            sql &= ControlChars.Lf & "DELETE FROM pinfo "
            sql &= ControlChars.Lf & "WHERE pi_seq = " & pinfoR.Seq & " "

            My_EXECUTE(myCon, sql, WSREC.DBDir)

            sql = ""
            sql &= ControlChars.Lf & "DELETE FROM pinfoitems "
            sql &= ControlChars.Lf & "WHERE pii_piseq = " & pinfoR.Seq & " "

            My_EXECUTE(myCon, sql, WSREC.DBDir)

            baseClear()
            listLoad()

        End If
    End Sub

    Private Sub btn_mCancel_Click(sender As Object, e As EventArgs) Handles btn_mCancel.Click
        baseClear()
        listLoad()
    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the clicked row's stored record into the edit area, then reloads each attribute grid
    ''' from the database.
    ''' </summary>
    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        If e.RowHeader = True Then Exit Sub

        Me.stabMain.SelectedTabIndex = 0

        Dim pinfoR As modPatientInfo.pInfoRecord = Me.sprList.Sheets(0).Rows(e.Row).Tag
        Dim dics As Dictionary(Of String, String)

        ' A record whose Attr array was never filled is ignored; the edit area is left as it was.
        If pinfoR.Attr Is Nothing Then Exit Sub

        Me.txt_Seq.Text = pinfoR.Seq
        Me.txtName.Text = pinfoR.pName
        ' Setting the type can raise cmbType_SelectedValueChanged, which rebuilds cmbForm. The
        ' single-entry form list is bound afterwards, so the saved form is what stays selected.
        If pinfoR.Type IsNot Nothing Then
            Me.cmbType.SelectedValue = pinfoR.Type
        End If
        If pinfoR.Form IsNot Nothing Then
            dics = New Dictionary(Of String, String)
            dics.Add(pinfoR.Form, pinfoR.formName)
            Me.cmbForm.DataSource = New BindingSource(dics, Nothing)
            Me.cmbForm.DisplayMember = "Value"
            Me.cmbForm.ValueMember = "Key"
        End If

        For i As Integer = 0 To 2
            ComboAttr()(i).Text = pinfoR.Attr(i)
            ComboAttrType()(i).SelectedValue = pinfoR.attrType(i)
            pInfoItemsDisplay(SpreadAttr()(i), pinfoR, i)
        Next

    End Sub

    Private Sub cmbForm_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbForm.SelectedValueChanged

    End Sub

    ''' <summary>
    ''' Type "0" offers one fixed table, with key ltcdrglist.
    ''' </summary>
    Private Sub formComboType0()
        Dim dics As New Dictionary(Of String, String)

        dics.Add("ltcdrglist", "장기요양점검표")

        With Me.cmbForm
            .DataSource = New BindingSource(dics, Nothing)
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With

    End Sub

    ''' <summary>
    ''' Lists the non-SCAN EMR forms by name, keyed by mrf_code. No rows gives a single blank entry,
    ''' which save rejects as a missing form. Any exception, including a duplicate code in
    ''' Dictionary.Add, leaves cmbForm bound as it was.
    ''' </summary>
    Private Sub formComboType1()
        '   폼     콤보
        Dim dics As Dictionary(Of String, String)
        Try
            Dim dt As DataTable
            Dim code As String
            Dim Name As String
            Dim sql As String

            dics = New Dictionary(Of String, String)

            sql = ""
            sql &= ControlChars.Lf & "SELECT mrf_code, mrf_name"
            sql &= ControlChars.Lf & "FROM emr.mrform "
            sql &= ControlChars.Lf & "WHERE mrf_kind <> 'SCAN' "
            sql &= ControlChars.Lf & "ORDER BY mrf_name ASC "

            dt = My_SELECT(myCon, sql, WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    Name = Trim(dt.Rows(i)("mrf_name") & "")
                    code = Trim(dt.Rows(i)("mrf_code") & "")
                    dics.Add(code, Name)
                Next
            Else
                dics.Add("", "")
            End If

            With Me.cmbForm
                .DataSource = New BindingSource(dics, Nothing)
                .DisplayMember = "Value"
                .ValueMember = "Key"
            End With

            dt = Nothing

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Each time an attribute combo gets focus, its list is rebuilt from the current type and form.
    ''' Switching form changes the candidate names the next time the combo is entered.
    ''' </summary>
    Private Sub cmbAttr1_Enter(sender As Object, e As EventArgs) Handles cmbAttr1.Enter, cmbAttr2.Enter, cmbAttr3.Enter
        If OpenFlag = True Then Exit Sub

        Dim obj As ComboBoxEx = sender
        Dim cTypeValue As String = Me.cmbType.SelectedValue
        Dim formCode As String = Me.cmbForm.SelectedValue
        Dim g As Integer


        If Trim(formCode) = "" Then
            Msg("폼(테이블)을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Finds the slot by matching control names. If nothing matches, g stays 0.
        For i As Integer = 0 To 2
            If ComboAttr()(i).Name = obj.Name Then
                g = i
                Exit For
            End If
        Next

        Select Case Trim(cTypeValue)
            Case "0"
                attrComboType0(g, formCode)
            Case "1"
                attrComboType1(g, formCode)
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Lists the column names of the selected table in the CS2002 schema. The table name is read
    ''' again from cmbForm rather than from tblName, and the caller passes the same value. On
    ''' failure the SQL is logged through ErrLog2 and the list stays cleared.
    ''' </summary>
    Private Sub attrComboType0(Index As Integer, tblName As String)
        '   항목     콤보 (테이블명입력)
        ComboAttr()(Index).Items.Clear()

        Dim sql As String

        Try
            sql = ""
            sql &= ControlChars.Lf & "SELECT COLUMN_NAME, COLUMN_TYPE"
            sql &= ControlChars.Lf & "FROM INFORMATION_SCHEMA.COLUMNS "
            sql &= ControlChars.Lf & "WHERE TABLE_SCHEMA = 'CS2002' AND TABLE_NAME = '" & SqlText(CStr(Me.cmbForm.SelectedValue)) & "'"

            Dim dt As DataTable
            dt = My_SELECT(myCon, sql, WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                For ix = 0 To dt.Rows.Count - 1
                    ComboAttr()(Index).Items.Add(dt.Rows(ix)("COLUMN_NAME"))
                Next
            End If

            dt = Nothing
        Catch ex As Exception
            ErrLog2(sql, False)
        End Try

    End Sub

    ''' <summary>
    ''' Gets a file path for the selected EMR form from EMRFormSeek, then offers that XML file's
    ''' element names. The list is cleared first, so a missing file leaves it empty.
    ''' </summary>
    Private Sub attrComboType1(Index As Integer, mrfCode As String)
        '   항목     콤보 (테이블명입력)
        Dim xmlF As New XmlDocument
        Dim xmlFile As String

        ComboAttr()(Index).Items.Clear()

        xmlFile = modPatientInfo.EMRFormSeek(Me.cmbForm.SelectedValue, Me.rtxtForm)

        ' Dir returns an empty string when the path does not exist, so the file is loaded only
        ' when it is there.
        If Dir(xmlFile) <> "" Then
            xmlF.Load(xmlFile)
            ' Candidate names are the child elements of the node named "F" plus the form code;
            ' code 12 looks for F12. If the file or that node is not found, the list stays empty.
            Dim oNodes As XmlNodeList = xmlF.SelectNodes("F" & Me.cmbForm.SelectedValue)
            If oNodes Is Nothing OrElse oNodes.Count = 0 Then
                oNodes = Nothing
                Exit Sub
            Else
                ' Only the first matching node is read, and each of its child element names
                ' becomes one entry.
                For Each oElement As XmlElement In oNodes(0).ChildNodes
                    ComboAttr()(Index).Items.Add(oElement.Name)
                Next
                oNodes = Nothing
            End If

            xmlF = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Blocks tab changes until a form is chosen. Tabs 1 and 2 also need the slot before them
    ''' filled: picking tab 2 with the second attribute blank moves back to tab 1. Setting
    ''' SelectedTabIndex here raises this handler again, and the target tab passes the check.
    ''' </summary>
    Private Sub stabMain_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles stabMain.SelectedTabChanged
        If Me.cmbForm.Text = "" Then
            stabMain.SelectedTabIndex = 0
            Exit Sub
        End If

        Dim idx As Integer = stabMain.SelectedTabIndex


        Select Case idx
            Case 1, 2
                idx -= 1
                If ComboAttr()(idx).Text = "" Then
                    Msg("이전항목이 없습니다.!!", MessageBoxButtons.OK, 1, "")
                    stabMain.SelectedTabIndex = idx
                    Exit Sub
                End If
        End Select

    End Sub

    Private Sub cmbType_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbType.SelectedValueChanged

        If OpenFlag = True Then Exit Sub

        Dim cTypeValue As String

        ' Only the first character of the selected key is used, so "0" and "1" choose the form
        ' source. Any other value leaves cmbForm as it is.
        cTypeValue = Trim(Microsoft.VisualBasic.Left(Me.cmbType.SelectedValue, 1))

        Select Case cTypeValue
            Case "0"
                Call formComboType0()
            Case "1"
                Call formComboType1()
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Delete removes the active row and then adds one at the end, so the row count holds: 100
    ''' becomes 99, then 100 again.
    ''' </summary>
    Private Sub sprAttr1_KeyDown(sender As Object, e As KeyEventArgs) Handles sprAttr1.KeyDown, sprAttr2.KeyDown, sprAttr3.KeyDown

        With CType(sender, FpSpread).Sheets(0)
            If .RowCount = 0 Then Exit Sub
            If e.KeyCode = Keys.Delete Then
                .RemoveRows(.ActiveRowIndex, 1)
                .RowCount += 1
            End If
        End With


    End Sub

    ''' <summary>
    ''' Filled in the form's Load. It must be built before any GridColorCombo is constructed,
    ''' because the constructor enumerates it.
    ''' </summary>
    Private Shared _colors As Color()

    ''' <summary>
    ''' SuperGrid combo editor that lists every known color by name and draws a swatch beside each
    ''' name, both in the drop-down and in the cell.
    ''' </summary>
    Public Class GridColorCombo
        Inherits DevComponents.DotNetBar.SuperGrid.GridComboBoxExEditControl

        Public Sub New()
            ' Turning off internal drawing makes the DrawItem handler below responsible for
            ' painting each entry.
            DisableInternalDrawing = True
            DropDownStyle = ComboBoxStyle.DropDownList


            For Each knownClr As Color In _colors
                Me.Items.Add(knownClr.Name)
            Next

            AddHandler Me.DrawItem, AddressOf GridColorComboDrawItem
        End Sub

        ''' <summary>
        ''' Cell will call this method when it needs to render.
        ''' </summary>
        ''' <param name="g">The canvas to draw on.</param>
        Public Overrides Sub CellRender(ByVal g As Graphics)
            ' The bounds are shrunk by one so the swatch outline stays inside the cell. The cell's
            ' text is turned back into a color by name.
            Dim clientBounds As Rectangle = EditorCell.Bounds
            clientBounds.Height -= 1
            clientBounds.Width -= 1

            RenderItem(g, clientBounds, Color.FromName(Text))
        End Sub

        ''' <summary>
        ''' Called by the cell to allow editor to modify the proposed control size during layout. The width is widened to make room for the color swatch.
        ''' </summary>
        Public Overrides Function GetProposedSize(ByVal g As System.Drawing.Graphics, ByVal cell As DevComponents.DotNetBar.SuperGrid.GridCell, ByVal style As DevComponents.DotNetBar.SuperGrid.Style.CellVisualStyle, ByVal constraintSize As System.Drawing.Size) As System.Drawing.Size
            Dim proposedSize As Size = MyBase.GetProposedSize(g, cell, style, constraintSize)
            proposedSize.Width += 40
            Return proposedSize
        End Function

        Private Sub GridColorComboDrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
            If e.Index >= 0 Then
                e.DrawBackground()

                ' Items were added in _colors order, so entry i matches _colors(i). The Mod keeps
                ' the index inside the array.
                RenderItem(e.Graphics, e.Bounds, Color.FromName(_colors(e.Index Mod _colors.Length).Name))
            End If
        End Sub

        ''' <summary>
        ''' Draws a swatch taken from the first 30 pixels, inset 2 on each side with a black
        ''' outline, and puts the color name to its right, centered vertically. For bounds 120 wide,
        ''' the swatch is 26 wide at X+2 and the text area starts at X+30 and is 89 wide.
        ''' </summary>
        Private Sub RenderItem(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal itemColor As Color)
            Using b As Brush = New SolidBrush(itemColor)
                bounds.Width -= 1
                bounds.Height -= 1

                Dim colorRect As Rectangle = bounds
                colorRect.Width = 30
                colorRect.Inflate(-2, -2)
                g.FillRectangle(b, colorRect)
                g.DrawRectangle(Pens.Black, colorRect)

                colorRect = bounds
                colorRect.X += 30
                colorRect.Width -= 30

                Using sf As New StringFormat
                    sf.LineAlignment = StringAlignment.Center
                    g.DrawString(itemColor.Name, Font, Brushes.Black, colorRect, sf)
                End Using
            End Using
        End Sub
    End Class

End Class
