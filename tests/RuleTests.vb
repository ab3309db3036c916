''' <summary>The rules that the jobs rest on: save checks, value lookup, attribute types, placement.</summary>
Public Class RuleTests

    ''' <summary>
    ''' Each save attempt fills in one more field than the last, so each message belongs to the
    ''' first check that still fails; the order of the steps below follows the order of the checks.
    ''' </summary>
    <Fact>
    Public Sub SaveChecksShowTheirMessageAndWriteNothing()
        OnUi(Sub()
                 Dim f = OpenEntry()
                 ' Single makes each click fail the test unless it raises exactly one message box,
                 ' so one failed check never shows a second message.
                 Dim save = Function() Answering(Sub() f.btnSave.PerformClick()).Single()
                 f.txt_Seq.Text = ""
                 Assert.Equal("순번을 입력하세요.!!", save())
                 ' The sequence is filled in but no type is selected yet, so the type check is now
                 ' the first to fail.
                 f.txt_Seq.Text = "9"
                 Assert.Equal("형식을 확인하세요.!!", save())
                 f.cmbType.SelectedValue = "0"
                 Assert.Equal("이름을 입력하세요.!!", save())
                 f.txtName.Text = "검사"
                 ' An index of -1 clears the form choice, which the check before needs to see as
                 ' selected.
                 f.cmbForm.SelectedIndex = -1
                 Assert.Equal("폼(테이블)을 선택하세요.!!", save())
                 f.cmbForm.SelectedIndex = 0
                 ' An attribute is named but has no data type, which is the next check to fail.
                 f.cmbAttr1.Text = "ldl_adl"
                 Assert.Equal("데이터형식을 확인하세요.!!", save())
                 ' Type "2" takes ranges from the grid; sheet row 1 has lower 10 above upper 5,
                 ' and the message counts rows from one, hence "2줄".
                 f.cmbAttrType1.SelectedValue = "2"
                 Dim sht = f.sprAttr1.Sheets(0)
                 sht.Cells(0, 0).Value = "정상"
                 sht.Cells(1, 0).Value = "역전"
                 sht.Cells(1, 1).Value = "10"
                 sht.Cells(1, 2).Value = "5"
                 Assert.Equal("2줄의 하한값이 상한값보다 큽니다.!!", save())
                 f.cmbAttrType1.SelectedValue = "3"
                 sht.Cells(0, 3).Value = "0.0"
                 Assert.Equal("2줄의 포맷내용을 확인하세요.!!", save())

                 ' Six rejected saves must leave both definition tables empty.
                 Assert.Equal(0, Query("SELECT * FROM pinfo").Rows.Count)
                 Assert.Equal(0, Query("SELECT * FROM pinfoitems").Rows.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub AttributeTypesShapeTheShownValue()
        OnUi(Sub()
                 ' "12.5mg" and "abc" test how values that are not plain numbers are read against
                 ' the ranges.
                 Exec("REPLACE INTO ltcdrglist (ldl_chart, ldl_startymd, ldl_ibymd, ldl_adl, ldl_mmse, ldl_grade) VALUES ('R2', '20261201', '', '12.5mg', '37.5', 'abc')")
                 Define(1, "0", "범위", "ltcdrglist", "ldl_adl", "2", "ldl_mmse", "2", "ldl_grade", "2")
                 DefineItem(1, "ldl_adl", 1, "낮음", 0, 10)
                 ' Colours are given as "R,G,B" text; fore "0,0,255" is expected back as
                 ' Color.FromArgb(0, 0, 255).
                 DefineItem(1, "ldl_adl", 2, "보통", 10.5, 20, "", "0,0,255", "255,255,0")
                 DefineItem(1, "ldl_mmse", 1, "정상", 30, 37.5)
                 DefineItem(1, "ldl_grade", 1, "상", 1, 3, "", "255,0,0", "255,0,0")
                 ' Row 1 of the sheet comes from definition 2, with ldl_mmse formatted by type "3"
                 ' and ldl_adl shown by type "1".
                 Define(2, "0", "형식", "ltcdrglist", "ldl_mmse", "3", "ldl_adl", "1")
                 DefineItem(2, "ldl_mmse", 1, "점수", 0, 0, "000.00")
                 Dim sht = ShowInfo("R2", "20261215").sprInfo.Sheets(0)

                 ' 12.5 falls in 10.5..20, so the second item's name is appended; 37.5 equals item
                 ' 1's max of 37.5, so the upper bound counts as inside; "abc" gets no item.
                 Assert.Equal({"12.5mg(보통)", "37.5(정상)", "abc"}, {sht.Cells(0, 1).Value, sht.Cells(0, 2).Value, sht.Cells(0, 3).Value})
                 Assert.Equal(Color.FromArgb(0, 0, 255), sht.Cells(0, 1).ForeColor)
                 Assert.Equal(Color.FromArgb(255, 255, 0), sht.Cells(0, 1).BackColor)
                 ' The grade item's red background must not apply, since "abc" matched no range.
                 Assert.NotEqual(Color.FromArgb(255, 0, 0), sht.Cells(0, 3).BackColor)
                 ' Format "000.00" turns 37.5 into "037.50", while type "1" shows "12.5mg" as
                 ' stored.
                 Assert.Equal({"037.50", "12.5mg"}, {sht.Cells(1, 1).Value, sht.Cells(1, 2).Value})
             End Sub)
    End Sub

    <Fact>
    Public Sub TableValueIsTheSameMonthsLatestStartOnOrBeforeTheDate()
        OnUi(Sub()
                 ' For 20261215 the rows are 1120 (another month), 1203 and 1210 (on or before),
                 ' and 1220 (after), so 1210's "13" is expected.
                 Exec("REPLACE INTO ltcdrglist (ldl_chart, ldl_startymd, ldl_adl) VALUES ('R3', '20261120', '11'), ('R3', '20261203', '12'), ('R3', '20261210', '13'), ('R3', '20261220', '14')")
                 Define(1, "0", "ADL", "ltcdrglist", "ldl_adl", "1")
                 Assert.Equal("13", ShowInfo("R3", "20261215").sprInfo.Sheets(0).Cells(0, 1).Value)
                 ' On 20261202 only the November row precedes the date, and it is in another
                 ' month, so the cell stays empty.
                 Assert.Null(ShowInfo("R3", "20261202").sprInfo.Sheets(0).Cells(0, 1).Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub ChartFormIsTheLatestOnOrBeforeTheDateWithinTheAdmission()
        OnUi(Sub()
                 Exec("REPLACE INTO emr.mrform VALUES ('T6', '활력', 'FORM', '')")
                 Exec("CREATE TABLE IF NOT EXISTS emr.emrfT6 (emrf_ecfauto INT PRIMARY KEY, emrf_xml MEDIUMTEXT)")
                 Exec("DELETE FROM emr.emrchartforms WHERE ecf_chart = 'R4'")
                 For Each form In {"20261120", "20261208", "20261220"}
                     Exec("INSERT INTO emr.emrchartforms (ecf_chart, ecf_ymd, ecf_mrfcode) VALUES ('R4', @p0, 'T6')", form)
                     ' LAST_INSERT_ID() keys each XML row to the id generated by the chart-form
                     ' insert just before it on the same connection; the XML holds the form date
                     ' as BT.
                     Exec("REPLACE INTO emr.emrfT6 VALUES (LAST_INSERT_ID(), @p0)", "<FT6><BT Value=""" & form & """/></FT6>")
                 Next
                 Exec("DELETE FROM it WHERE it_chart = 'R4'")
                 ' The admission starts on 20261210, between the forms of 1208 and 1220.
                 Exec("INSERT INTO it VALUES ('R4', '20261210', '')")
                 Define(1, "1", "체온", "T6", "BT", "1")
                 Assert.Equal("20261208", ShowInfo("R4", "20261215").sprInfo.Sheets(0).Cells(0, 1).Value)
                 ' With this flag set, the 1208 form lies before the admission and 1220 lies after
                 ' the date, so nothing is left to show.
                 pelnodexModCommon.BaseListData.환자특정정보.현재입원일자기준 = True
                 Try
                     Assert.Null(ShowInfo("R4", "20261215").sprInfo.Sheets(0).Cells(0, 1).Value)
                 Finally
                     pelnodexModCommon.BaseListData.환자특정정보.현재입원일자기준 = False
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub WindowIsKeptOnTheRightmostScreen()
        OnUi(Sub()
                 Define(1, "0", "ADL", "ltcdrglist", "ldl_adl", "1")
                 ' The screen is picked by working-area X, but its Bounds give the edge the window
                 ' is held against.
                 Dim screenArea = Screen.AllScreens.OrderByDescending(Function(s) s.WorkingArea.X).First().Bounds
                 ' Asking for a left edge 50 pixels before the right edge makes the window
                 ' overflow it.
                 Dim f = ShowInfo("R5", "20261215", New Rectangle(screenArea.Right - 50, 70, 100, 100))
                 ' The window is expected to shift left until it touches the edge, with its top of
                 ' 70 unchanged.
                 Assert.Equal(New Point(screenArea.Right - f.Width, 70), f.Location)
             End Sub)
    End Sub

End Class
