Imports System.IO
Imports FarPoint.Win.Spread

''' <summary>One test for each job of the library, started the way the host starts it.</summary>
Public Class JobTests

    <Fact>
    Public Sub EntryScreenCreatesTablesOpensOnceListsDefinitionsAndProposesNextSeq()
        ' The tables are dropped first, so the count of 2 shows that opening the entry screen
        ' creates both tables again. With pinfo empty, the proposed sequence is "1".
        OnUi(Sub()
                 Exec("DROP TABLE pinfo, pinfoitems")
                 Dim f = OpenEntry()
                 Assert.Equal(2L, Query("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = 'CS2002' AND table_name IN ('pinfo', 'pinfoitems')").Rows(0)(0))
                 Assert.Equal("1", f.txt_Seq.Text)
                 f.Dispose()

                 ' With one definition stored at sequence 4, the proposed sequence becomes "5".
                 ' Calling pInfoBase while the screen is open still leaves a single
                 ' frmPatientInfobase.
                 Define(4, "0", "요양체크", "ltcdrglist", "ldl_adl", "1")
                 f = OpenEntry()
                 Call New clsPatientInfo().pInfoBase(Nothing, Rec())
                 Assert.Single(Application.OpenForms.OfType(Of frmPatientInfobase))
                 Dim sht = f.sprList.Sheets(0)
                 Assert.Equal(4, sht.Cells(0, 0).Value)
                 ' The form column shows a display name for "ltcdrglist" rather than the code
                 ' stored in the definition.
                 Assert.Equal("장기요양점검표", sht.Cells(0, 1).Value)
                 Assert.Equal("요양체크", sht.Cells(0, 2).Value)
                 Assert.Equal("5", f.txt_Seq.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub FormComboFollowsType()
        OnUi(Sub()
                 ' The rows are inserted with T2 before T1, so T1 listing first shows that the
                 ' combo sorts its items rather than keeping insert order. The SCAN-typed T9 must
                 ' be left out.
                 Exec("REPLACE INTO emr.mrform VALUES ('T2', '나중서식', 'FORM', ''), ('T1', '가서식', 'FORM', ''), ('T9', '가스캔', 'SCAN', '')")
                 Dim f = OpenEntry()
                 f.cmbType.SelectedValue = "0"
                 Assert.Equal({"ltcdrglist"}, Keys(f.cmbForm))
                 f.cmbType.SelectedValue = "1"
                 Dim codes = Keys(f.cmbForm)
                 Assert.DoesNotContain("T9", codes)
                 Assert.True(Array.IndexOf(codes, "T1") < Array.IndexOf(codes, "T2"))
                 ' IndexOf gives -1 for a missing code, so the ordering check above would also
                 ' pass without T1; this line makes sure T1 is really listed.
                 Assert.Contains("T1", codes)
             End Sub)
    End Sub

    <Fact>
    Public Sub AttributeComboListsTableColumnsOrFormElements()
        OnUi(Sub()
                 Exec("REPLACE INTO emr.mrform VALUES ('T3', '시험서식', 'FORM', '<FT3><AA Value=""""/><BB Value=""""/></FT3>'), ('T7', '다른서식', 'FORM', '<FX><AA Value=""""/></FX>')")
                 Dim f = OpenEntry()
                 ' With no form chosen yet, entering an attribute combo only shows the one message
                 ' and lists nothing.
                 Dim texts = Answering(Sub() Raise(f.cmbAttr1, "OnEnter", EventArgs.Empty))
                 Assert.Equal({"폼(테이블)을 선택하세요.!!"}, texts)

                 f.cmbType.SelectedValue = "0"
                 Raise(f.cmbAttr1, "OnEnter", EventArgs.Empty)
                 ' Type "0" fills the combo with the columns of the fixed table. The items are
                 ' sorted here because the test does not fix their order.
                 Assert.Equal({"ldl_adl", "ldl_chart", "ldl_grade", "ldl_ibymd", "ldl_mmse", "ldl_startymd"},
                              f.cmbAttr1.Items.Cast(Of String).OrderBy(Function(s) s).ToArray())

                 ' Type "1" lists the child element names of the form's stored XML, in document
                 ' order, and leaves a copy of that XML as temp\FT3.xml under AppDir.
                 f.cmbType.SelectedValue = "1"
                 f.cmbForm.SelectedValue = "T3"
                 Raise(f.cmbAttr2, "OnEnter", EventArgs.Empty)
                 Assert.Equal({"AA", "BB"}, f.cmbAttr2.Items.Cast(Of String).ToArray())
                 Assert.True(File.Exists(Path.Combine(AppDir, "temp", "FT3.xml")))

                 ' T7's XML has the root FX instead of FT7, and the test expects no elements from
                 ' it.
                 f.cmbForm.SelectedValue = "T7"
                 Raise(f.cmbAttr3, "OnEnter", EventArgs.Empty)
                 Assert.Empty(f.cmbAttr3.Items)
             End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesDefinitionWithItems()
        OnUi(Sub()
                 Dim f = OpenEntry()
                 f.txt_Seq.Text = "7"
                 f.cmbType.SelectedValue = "0"
                 f.txtName.Text = "ADL"
                 f.cmbAttr1.Text = "ldl_adl"
                 f.cmbAttrType1.SelectedValue = "2"
                 Dim sht = f.sprAttr1.Sheets(0)
                 ' Row 1 is left blank. The saved items get sequences 1 and 2, so blank grid rows
                 ' are skipped and numbering stays consecutive.
                 sht.Cells(0, 0).Value = "낮음"
                 sht.Cells(0, 1).Value = 0
                 sht.Cells(0, 2).Value = 10
                 ' Colours are saved as "R,G,B" text, e.g. Color.Red gives "255,0,0" and
                 ' FromArgb(1, 2, 3) gives "1,2,3".
                 sht.Cells(0, 4).Value = Color.Red
                 sht.Cells(0, 5).Value = Color.FromArgb(1, 2, 3)
                 sht.Cells(2, 0).Value = "높음"
                 ' Min and max typed as text ("11", "20") are stored as numbers just like the
                 ' integers in row 0.
                 sht.Cells(2, 1).Value = "11"
                 sht.Cells(2, 2).Value = "20"
                 f.cmbAttr2.Text = "ldl_mmse"
                 f.cmbAttrType2.SelectedValue = "3"
                 f.sprAttr2.Sheets(0).Cells(0, 0).Value = "점수"
                 f.sprAttr2.Sheets(0).Cells(0, 3).Value = "0.00"
                 f.btnSave.PerformClick()

                 Dim p = Query("SELECT * FROM pinfo").Rows.Cast(Of DataRow).Single()
                 Assert.Equal({"7", "0", "ADL", "ltcdrglist", "장기요양점검표", "ldl_adl", "2", "ldl_mmse", "3", ""},
                              {p("pi_seq").ToString(), p("pi_type"), p("pi_name"), p("pi_form"), p("pi_formname"), p("pi_attr1"), p("pi_attrtype1"), p("pi_attr2"), p("pi_attrtype2"), p("pi_attr3")})
                 ' CONCAT_WS skips NULL values, so the "||" runs in the expected strings show that
                 ' blank format and colour fields are stored as empty strings, not NULL. The blank
                 ' min/max of the ldl_mmse item come back as 0.
                 Dim items = Query("SELECT CONCAT_WS('|', pii_attr, pii_seq, pii_name, pii_min, pii_max, pii_format, pii_forecolor, pii_backcolor) FROM pinfoitems ORDER BY pii_attr, pii_seq").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString())
                 Assert.Equal({"ldl_adl|1|낮음|0|10||255,0,0|1,2,3", "ldl_adl|2|높음|11|20|||", "ldl_mmse|1|점수|0|0|0.00||"}, items)
                 ' After saving sequence 7, the screen proposes 8.
                 Assert.Equal("8", f.txt_Seq.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickLoadsDefinition()
        OnUi(Sub()
                 Exec("REPLACE INTO emr.mrform VALUES ('T4', '활력', 'FORM', '')")
                 Define(3, "1", "체온", "T4", "BT", "2", "PULSE", "1", "NOTE", "3")
                 ' The colours are stored as "R,G,B" text and must come back into the item grid as
                 ' Color values.
                 DefineItem(3, "BT", 1, "발열", 37.6, 42, "", "255,0,0", "255,255,0")
                 DefineItem(3, "NOTE", 1, "메모", 0, 0, "@")
                 Dim f = OpenEntry()
                 ' A double-click on any cell of list row 0 (here column 2) loads that definition
                 ' into the editor.
                 Raise(f.sprList, "OnCellDoubleClick", New CellClickEventArgs(0, 2, False))

                 Assert.Equal({"3", "체온", "1", "T4", "체온"}, {f.txt_Seq.Text, f.txtName.Text, f.cmbType.SelectedValue, f.cmbForm.SelectedValue, f.cmbForm.Text})
                 Assert.Equal({"BT", "PULSE", "NOTE"}, {f.cmbAttr1.Text, f.cmbAttr2.Text, f.cmbAttr3.Text})
                 Assert.Equal({"2", "1", "3"}, {f.cmbAttrType1.SelectedValue, f.cmbAttrType2.SelectedValue, f.cmbAttrType3.SelectedValue})
                 Dim sht = f.sprAttr1.Sheets(0)
                 ' Min and max are compared through ToString, so only the shown text 37.6 and 42
                 ' is checked, not the value's type.
                 Assert.Equal({"발열", "37.6", "42"}, {sht.Cells(0, 0).Value, sht.Cells(0, 1).Value.ToString(), sht.Cells(0, 2).Value.ToString()})
                 ' The loaded colour is built from its ARGB parts. A Color built that way does not
                 ' equal the named Color.Red, so the expectation uses FromArgb too.
                 Assert.Equal(Color.FromArgb(255, 0, 0), sht.Cells(0, 4).Value)
                 Assert.Equal(Color.FromArgb(255, 255, 0), sht.Cells(0, 5).Value)
                 Assert.Equal("@", f.sprAttr3.Sheets(0).Cells(0, 3).Value)
                 ' PULSE has no stored items, so its grid stays empty.
                 Assert.Null(f.sprAttr2.Sheets(0).Cells(0, 0).Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesDefinitionAfterYes()
        OnUi(Sub()
                 Define(5, "0", "삭제대상", "ltcdrglist", "ldl_adl", "2")
                 DefineItem(5, "ldl_adl", 1, "낮음", 0, 10)
                 Dim f = OpenEntry()
                 Raise(f.sprList, "OnCellDoubleClick", New CellClickEventArgs(0, 0, False))
                 ' The delete button asks a Yes/No question built from the definition's name, and
                 ' Yes is answered.
                 Dim texts = Answering(Sub() f.btn_mDelete.PerformClick(), DialogResult.Yes)

                 Assert.Equal({"삭제대상을 삭제하시겠습니까?"}, texts)
                 Assert.Equal(0, Query("SELECT * FROM pinfo").Rows.Count)
                 Assert.Equal(0, Query("SELECT * FROM pinfoitems").Rows.Count)
                 ' Deleting removes the definition and its items and reloads the list, so list row
                 ' 0 is empty again.
                 Assert.Null(f.sprList.Sheets(0).Cells(0, 0).Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub CancelClearsAndReloadsExitCloses()
        OnUi(Sub()
                 Dim f = OpenEntry()
                 f.cmbType.SelectedValue = "1"
                 f.cmbAttrType1.SelectedValue = "2"
                 f.txtName.Text = "임시"
                 f.sprAttr1.Sheets(0).Cells(0, 0).Value = "임시항목"
                 ' The definition is added after the screen opened. Seeing it after Cancel shows
                 ' that Cancel reloads the list from the database and proposes 7, one past the new
                 ' sequence 6.
                 Define(6, "0", "새정의", "ltcdrglist")
                 f.btn_mCancel.PerformClick()

                 ' Cancel empties the name, clears both combos to no selection (index -1,
                 ' SelectedValue Nothing) and clears the item grid.
                 Assert.Equal({"", "7", "-1", "-1"}, {f.txtName.Text, f.txt_Seq.Text, f.cmbType.SelectedIndex.ToString(), f.cmbAttrType1.SelectedIndex.ToString()})
                 Assert.Null(f.cmbType.SelectedValue)
                 Assert.Null(f.sprAttr1.Sheets(0).Cells(0, 0).Value)
                 Assert.Equal("새정의", f.sprList.Sheets(0).Cells(0, 2).Value)

                 f.btn_mExit.PerformClick()
                 Assert.Empty(Application.OpenForms.OfType(Of frmPatientInfobase))
             End Sub)
    End Sub

    <Fact>
    Public Sub TabsOpenOnlyWithFormAndPreviousAttribute()
        OnUi(Sub()
                 Dim f = OpenEntry()
                 ' With no form chosen, asking for tab 2 leaves tab 0 selected.
                 f.stabMain.SelectedTabIndex = 2
                 Assert.Equal(0, f.stabMain.SelectedTabIndex)

                 f.cmbType.SelectedValue = "0"
                 ' Type "0" supplies a form, but tab 1 still stays closed with a message while the
                 ' first attribute is blank.
                 Dim texts = Answering(Sub() f.stabMain.SelectedTabIndex = 1)
                 Assert.Equal({"이전항목이 없습니다.!!"}, texts)
                 Assert.Equal(0, f.stabMain.SelectedTabIndex)

                 f.cmbAttr1.Text = "ldl_adl"
                 f.stabMain.SelectedTabIndex = 1
                 Assert.Equal(1, f.stabMain.SelectedTabIndex)
             End Sub)
    End Sub

    <Fact>
    Public Sub DeleteKeyRemovesActiveItemRow()
        OnUi(Sub()
                 Dim f = OpenEntry()
                 Dim sht = f.sprAttr1.Sheets(0)
                 sht.Cells(0, 0).Value = "A"
                 sht.Cells(1, 0).Value = "B"
                 sht.Cells(2, 0).Value = "C"
                 Dim grid = f.sprAttr1.Controls.OfType(Of DataGridView).Single()
                 ' Row 1 ("B") is made the active row through the DataGridView hosted inside the
                 ' spread control.
                 grid.CurrentCell = grid.Rows(1).Cells(0)
                 Raise(f.sprAttr1, "OnKeyDown", New KeyEventArgs(Windows.Forms.Keys.Delete))

                 ' Delete removes the active row, so "C" moves up into row 1 and row 2 is empty.
                 ' The sheet ends with 100 rows.
                 Assert.Equal({"A", "C", Nothing}, {sht.Cells(0, 0).Value, sht.Cells(1, 0).Value, sht.Cells(2, 0).Value})
                 Assert.Equal(100, sht.RowCount)
             End Sub)
    End Sub

    <Fact>
    Public Sub InformationWindowShowsEachDefinitionsValue()
        OnUi(Sub()
                 ' With no data for this chart, ShowInfo returns Nothing and opens no window.
                 Assert.Null(ShowInfo("J10", "20261215"))
                 Assert.Empty(Application.OpenForms.OfType(Of FrmPatientInfo))

                 Exec("REPLACE INTO ltcdrglist (ldl_chart, ldl_startymd, ldl_ibymd, ldl_adl) VALUES ('J10', '20261205', '20261201', '13')")
                 Exec("REPLACE INTO emr.mrform VALUES ('T5', '활력', 'FORM', '')")
                 ' The form's data table is named from the form code. The XML row is keyed by
                 ' LAST_INSERT_ID(), the auto-increment id of the emrchartforms row inserted just
                 ' before it.
                 Exec("CREATE TABLE IF NOT EXISTS emr.emrfT5 (emrf_ecfauto INT PRIMARY KEY, emrf_xml MEDIUMTEXT)")
                 Exec("DELETE FROM emr.emrchartforms WHERE ecf_chart = 'J10'")
                 Exec("INSERT INTO emr.emrchartforms (ecf_chart, ecf_ymd, ecf_mrfcode) VALUES ('J10', '20261206', 'T5')")
                 Exec("REPLACE INTO emr.emrfT5 VALUES (LAST_INSERT_ID(), '<?xml version=""1.0"" encoding=""euc-kr""?><FT5><NOTE Value=""안정""/></FT5>')")
                 ' One definition reads a column from a table and the other reads an element's
                 ' Value from the chart's form XML. Each gets one row showing its name and its
                 ' value.
                 Define(1, "0", "ADL", "ltcdrglist", "ldl_adl", "1")
                 Define(2, "1", "상태", "T5", "NOTE", "1")
                 Dim f = ShowInfo("J10", "20261215", New Rectangle(10, 20, 100, 50))

                 Assert.True(f.TopMost)
                 Assert.True(f.Visible)
                 Dim sht = f.sprInfo.Sheets(0)
                 Assert.Equal({"ADL", "13", "상태", "안정"}, {sht.Cells(0, 0).Value, sht.Cells(0, 1).Value, sht.Cells(1, 0).Value, sht.Cells(1, 1).Value})
                 ' The anchor rectangle starts at x 10 with width 100, so the window is placed at
                 ' its right edge, 10 + 100 = 110, at the same top of 20.
                 Assert.Equal(New Point(110, 20), f.Location)

                 ' Failed lookups (pinfoitems without pii_attr, a column the table lacks) leave the value plain or blank.
                 Exec("ALTER TABLE pinfoitems RENAME COLUMN pii_attr TO pii_attrx")
                 ' Attribute types "2" and "3" need the item table, which now lacks pii_attr, so
                 ' both show the plain column value "13". The missing column ldl_none leaves the
                 ' fourth cell empty.
                 Define(3, "0", "실패", "ltcdrglist", "ldl_adl", "2", "ldl_adl", "3", "ldl_none", "1")
                 Try
                     sht = ShowInfo("J10", "20261215").sprInfo.Sheets(0)
                     Assert.Equal({"실패", "13", "13", Nothing}, {sht.Cells(2, 0).Value, sht.Cells(2, 1).Value, sht.Cells(2, 2).Value, sht.Cells(2, 3).Value})
                 Finally
                     ' Dropping the altered table instead of renaming the column back lets it be
                     ' created afresh; the first test shows the entry screen does that.
                     Exec("DROP TABLE pinfoitems")
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub AdmissionOptionFiltersValues()
        OnUi(Sub()
                 Exec("DELETE FROM it WHERE it_chart = 'J11'")
                 ' J11 has a closed admission from 20260101 and a current one from 20261201 with
                 ' no discharge date.
                 Exec("INSERT INTO it VALUES ('J11', '20260101', '20260301'), ('J11', '20261201', '')")
                 Exec("REPLACE INTO ltcdrglist (ldl_chart, ldl_startymd, ldl_ibymd, ldl_adl) VALUES ('J11', '20261203', '20261201', '12'), ('J11', '20261210', '20260101', '99')")
                 Define(1, "0", "ADL", "ltcdrglist", "ldl_adl", "1")
                 ' By default the value comes from the row with the later start date (20261210,
                 ' "99"), even though it belongs to the old admission.
                 Assert.Equal("99", ShowInfo("J11", "20261215").sprInfo.Sheets(0).Cells(0, 1).Value)
                 pelnodexModCommon.BaseListData.환자특정정보.현재입원일자기준 = True
                 Try
                     ' With the admission option on, only the row whose admission date matches the
                     ' current admission 20261201 counts, giving "12".
                     Assert.Equal("12", ShowInfo("J11", "20261215").sprInfo.Sheets(0).Cells(0, 1).Value)
                 Finally
                     ' The option is shared state, so it is reset even when the assertion fails;
                     ' otherwise later tests would see it.
                     pelnodexModCommon.BaseListData.환자특정정보.현재입원일자기준 = False
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub WindowLayoutIsSavedAppliedAndReset()
        OnUi(Sub()
                 Define(1, "0", "ADL", "ltcdrglist", "ldl_adl", "1")
                 Dim f = ShowInfo("J12", "20261215", New Rectangle(0, 0, 10, 10))
                 Try
                     f.Bounds = New Rectangle(30, 40, 500, 300)
                     f.화면저장ToolStripMenuItem.PerformClick()
                     ' A fresh MySettings instance is used, so the check reads the persisted
                     ' setting rather than an in-memory copy.
                     Assert.NotNull(New Global.obsaTro.My.MySettings().pinfo_sizeSave)

                     f = ShowInfo("J12", "20261215", New Rectangle(0, 0, 10, 10))
                     ' Once a layout is saved, the saved bounds are used instead of placing the
                     ' window against the anchor rectangle.
                     Assert.Equal(New Rectangle(30, 40, 500, 300), f.Bounds)
                 Finally
                     ' The saved layout is reset even on failure, because the persisted setting
                     ' would otherwise move the windows of later tests.
                     f.화면초기화ToolStripMenuItem.PerformClick()
                 End Try
                 Assert.Null(New Global.obsaTro.My.MySettings().pinfo_sizeSave)
             End Sub)
    End Sub

    <Fact>
    Public Sub CloseDisposesInformationWindow()
        OnUi(Sub()
                 Define(1, "0", "ADL", "ltcdrglist", "ldl_adl", "1")
                 Dim f = ShowInfo("J13", "20261215")
                 ' patientInfoClose is called on a new clsPatientInfo instance and still disposes
                 ' the window opened through ShowInfo.
                 Call New clsPatientInfo().patientInfoClose()
                 Assert.True(f.IsDisposed)
                 Assert.Empty(Application.OpenForms.OfType(Of FrmPatientInfo))
             End Sub)
    End Sub

    <Fact>
    Public Sub ColorComboDrawsKnownColorsWithSwatch()
        OnUi(Sub()
                 OpenEntry()
                 Dim combo As New frmPatientInfobase.GridColorCombo
                 ' The combo is expected to list the name of every KnownColor, in the enum's own
                 ' order.
                 Dim names = [Enum].GetValues(GetType(KnownColor)).Cast(Of KnownColor).Select(Function(k) Color.FromKnownColor(k).Name).ToArray()
                 Assert.Equal(names, combo.Items.Cast(Of String).ToArray())
                 Using bmp As New Bitmap(200, 20), g = Graphics.FromImage(bmp)
                     Raise(combo, "OnDrawItem", New DrawItemEventArgs(g, combo.Font, New Rectangle(0, 0, 200, 20), Array.IndexOf(names, "Red"), DrawItemState.None))
                     ' Drawing the "Red" item must paint a red swatch at its left side, so pixel
                     ' (12, 10) is pure red.
                     Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(12, 10).ToArgb())
                 End Using
             End Sub)
    End Sub

End Class
