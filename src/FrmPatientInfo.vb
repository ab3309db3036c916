' Shows patient-specific information items in a spread grid, one row per item definition, filling
' up to three value columns per row. pInfoLoad_DataTable optionally finds the current admission
' date, turns each DataTable row into a record and hands it to spreadAdd. spreadAdd gets each
' attribute value either from a database table or from a saved EMR form's XML, then formats it
' through pinfoitems lookups (range terms with colors, or a display format). The EMR path runs
' EMRChartFormsRead, then EMRFormXmlSeek, which writes the form XML to a temp file, then an XPath
' read. Control sizes are restored from and saved to user settings.
Option Explicit On

Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.BaseListData
Imports pelnodexModComSpread
Imports DevComponents.DotNetBar
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports System.Xml
Imports UserResizeControl

Public Class FrmPatientInfo
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Settings object that holds the saved layout in pinfo_sizeSave; Size_Load reads it and the
    ''' two menu handlers write it.
    ''' </summary>
    Friend mySet As New My.MySettings

    ''' <summary>
    ''' Size_Load must run after InitializeComponent because it resizes controls that the designer
    ''' code creates.
    ''' </summary>
    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent()를 호출한 다음에 초기화 코드를 추가하십시오.
        Size_Load()

    End Sub

    Private Sub FrmPatientInfo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim qI As New FrmPatientInfo
    End Sub

    Private Sub FrmPatientInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sprInfo.Tag = "-f"

        modComSpread.SpreadSetCursor(Me)
    End Sub


    ''' <summary>
    ''' Each row of dT becomes one grid row. Ibymd stays empty when the admission-date setting is
    ''' off, and the value queries then skip their admission filter.
    ''' </summary>
    Friend Sub pInfoLoad_DataTable(dT As DataTable, Chart As String, Ymd As String)
        Dim pInfoR As New modPatientInfo.pInfoRecord
        Dim Ibymd As String = ""

        ' 입원일자 기준이면...
        If BaseListData.환자특정정보.현재입원일자기준 = True Then
            ' Picks an admission that began on or before Ymd and either has no end date (it_teymd
            ' empty) or ends on or after Ymd.
            Ibymd = ItData.GetModel(" it_ibymd " _
                , " AND it_chart = '" & MySqlHelper.EscapeString(Chart) & "' AND it_ibymd <= '" & MySqlHelper.EscapeString(Ymd) & "' " &
                "AND ( it_teymd = '' OR ( it_teymd <> '' AND it_teymd >= '" & MySqlHelper.EscapeString(Ymd) & "' )) "
                ).ibymd
        End If


        ' Rows are appended after the last filled row, so calling this again adds rows instead of
        ' replacing them.
        For Each DR As DataRow In dT.Rows
            pInfoR = modPatientInfo.pInfoReadFromRs(DR)

            spreadAdd(pInfoR, Chart, Ymd, Ibymd)
        Next
    End Sub

    Private Sub spreadAdd(piR As modPatientInfo.pInfoRecord, Chart As String, Ymd As String, Ibymd As String)
        Dim LastRow As Integer, ColInx As Long
        Dim pValue As String = ""
        Dim pvFormat As String
        Dim pvTerm As String
        Dim SPR As FarPoint.Win.Spread.SheetView = sprInfo.Sheets(0)


        ' GetLastNonEmptyRow gives -1 on an empty sheet, so the first record lands in row 0.
        LastRow = SPR.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        ' Column 0 holds the item name, and columns 1 to 3 hold the values of Attr(0) to Attr(2).
        SPR.Cells(LastRow, 0).Value = Trim(piR.pName)

        ' Sizes piiR to three entries (0 to 2) so the seek functions can store a pinfoitems row at
        ' any ColInx the loop reaches.
        ReDim Preserve piR.piiR(2)
        ColInx = 0
        Do
            If Trim(piR.Attr(ColInx)) <> "" Then
                ' Type "0" reads a column from the table named in Form, and type "1" reads an
                ' element from the EMR form whose code is in Form.
                Select Case Trim(piR.Type)
                    Case "0"
                        pValue = tableValueSeek(piR.Form, piR.Attr(ColInx), Chart, Ymd, Ibymd)
                    Case "1"
                        pValue = formValueSeek(piR.Form, piR.Attr(ColInx), Chart, Ymd, Ibymd)
                End Select

                If Trim(pValue) <> "" Then
                    ' attrType "1" shows the raw value, "2" adds a matched range term and its
                    ' colors, and "3" applies a stored format.
                    Select Case Trim(piR.attrType(ColInx))
                        Case "1"
                            SPR.Cells(LastRow, ColInx + 1).Value = pValue
                        Case "2"
                            ' piiTermSeek also stores the matched pinfoitems row in
                            ' piR.piiR(ColInx), and the color settings below are read from it.
                            pvTerm = piiTermSeek(piR, ColInx, pValue)
                            If Trim(pvTerm) = "" Then
                                SPR.Cells(LastRow, ColInx + 1).Value = pValue
                            Else
                                ' For example, value 130 matched to a range named High shows as
                                ' "130(High)".
                                SPR.Cells(LastRow, ColInx + 1).Value = pValue & "(" & pvTerm & ")"
                            End If

                            ' Any error while reading or applying colors is swallowed, so the
                            ' value stays shown with its current colors.
                            Try
                                If Trim(piR.piiR(ColInx).foreColor) <> "" Then
                                    ' A color string without a comma resets the cell to black text
                                    ' (white background below), and only comma-separated strings
                                    ' are passed to ColorFromArgb_Str.
                                    If InStr(piR.piiR(ColInx).foreColor, ",") = 0 Then
                                        SPR.Cells(LastRow, ColInx + 1).ForeColor = Color.Black
                                    Else
                                        SPR.Cells(LastRow, ColInx + 1).ForeColor = modCommon.ColorFromArgb_Str(piR.piiR(ColInx).foreColor)
                                    End If
                                End If
                                If Trim(piR.piiR(ColInx).backColor) <> "" Then
                                    If InStr(piR.piiR(ColInx).backColor, ",") = 0 Then
                                        SPR.Cells(LastRow, ColInx + 1).BackColor = Color.White
                                    Else
                                        SPR.Cells(LastRow, ColInx + 1).BackColor = modCommon.ColorFromArgb_Str(piR.piiR(ColInx).backColor)
                                    End If
                                End If

                            Catch ex As Exception

                            End Try

                        Case "3"
                            pvFormat = piiFormatSeek(piR, ColInx)
                            If Trim(pvFormat) = "" Then
                                SPR.Cells(LastRow, ColInx + 1).Value = pValue
                            Else
                                ' Numeric strings are turned into Double so numeric patterns
                                ' apply: "3.14159" with format "0.0" shows "3.1".
                                SPR.Cells(LastRow, ColInx + 1).Value = Format(If(IsNumeric(pValue), CDbl(pValue), CObj(pValue)), pvFormat)
                            End If
                    End Select
                End If
            End If

            ColInx += 1
        Loop While ColInx <= 2

        SPR = Nothing
    End Sub

    ''' <summary>
    ''' Returns pii_format from the first pinfoitems row for this record's Seq and attribute, and
    ''' stores that row in piR.piiR(Inx). Returns "" when the query fails or finds no row.
    ''' </summary>
    Private Function piiFormatSeek(piR As modPatientInfo.pInfoRecord, Inx As Long) As String
        Dim piiRs As DataTable = Nothing
        Dim piiSql As String = ""

        Try
            piiSql = " SELECT * FROM pinfoitems "
            piiSql &= " WHERE pii_piseq = " & piR.Seq & " "
            piiSql &= " And pii_attr = '" & MySqlHelper.EscapeString(piR.Attr(Inx)) & "' "

            piiRs = My_SELECT(myCon, piiSql, WSREC.DBDir)
        Catch ex As Exception
            ' After a logged failure piiRs is still Nothing, so the function falls through to
            ' return "".
            ErrLog2(piiSql, True)
        End Try

        If piiRs Is Nothing OrElse piiRs.Rows.Count = 0 Then
            piiFormatSeek = ""
        Else
            With piiRs.Rows(0)
                piR.piiR(Inx) = modPatientInfo.pInfoItemsReadFromRs(piiRs.Rows(0))
                piiFormatSeek = Trim(.Item("pii_format") & "")
            End With
        End If
        piiRs = Nothing
    End Function

    Private Function piiTermSeek(piR As modPatientInfo.pInfoRecord, Inx As Long, pValue As String) As String
        Dim piiRs As DataTable = Nothing
        Dim piiSql As String = ""

        Try
            piiSql = " SELECT * FROM pinfoitems "
            piiSql &= " WHERE pii_piseq = " & piR.Seq & " "
            piiSql &= " AND pii_attr = '" & MySqlHelper.EscapeString(piR.Attr(Inx)) & "' "
            ' Val takes the leading number of the value, so "12.5mg" compares as 12.5 and text
            ' with no leading number compares as 0. Both bounds are inclusive: 10 matches a range
            ' of 0 to 10.
            piiSql &= " AND pii_min <= " & Val(pValue) & " "
            piiSql &= " AND pii_max >= " & Val(pValue) & " "

            piiRs = My_SELECT(myCon, piiSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(piiSql, True)
        End Try

        If piiRs Is Nothing OrElse piiRs.Rows.Count = 0 Then
            piiTermSeek = ""
        Else
            With piiRs.Rows(0)
                piR.piiR(Inx) = modPatientInfo.pInfoItemsReadFromRs(piiRs.Rows(0))
                piiTermSeek = Trim(.Item("pii_name") & "")
            End With
        End If
        piiRs = Nothing
    End Function

    Private Function tableValueSeek(tableName As String, fieldName As String, Chart As String, Ymd As String, Ibymd As String) As String
        Dim psRs As DataTable = Nothing
        Dim psSql As String = ""

        Try
            ' tableName and fieldName come from the item definition and go into the SQL without
            ' escaping. The table must have the ldl_ columns used below.
            psSql = " SELECT " & fieldName & " FROM " & tableName & " "
            psSql &= " WHERE ldl_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
            psSql &= " AND ldl_startymd <= '" & MySqlHelper.EscapeString(Ymd) & "' "
            ' Keeps rows whose start value has the same first six characters as Ymd and is no
            ' later than Ymd. The descending sort puts the latest such row first.
            psSql &= " AND LEFT(ldl_startymd, 6) = '" & MySqlHelper.EscapeString(Strings.Left(Ymd, 6)) & "' "
            If Trim(Ibymd) <> "" Then
                psSql &= " AND ldl_ibymd = '" & MySqlHelper.EscapeString(Ibymd) & "' "
            End If

            psSql &= " ORDER BY ldl_startymd DESC "

            psRs = My_SELECT(myCon, psSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(psSql, True)
        End Try

        If psRs Is Nothing OrElse psRs.Rows.Count = 0 Then
            tableValueSeek = ""
        Else
            ' Returns the selected column of the newest row, trimmed.
            tableValueSeek = Trim(psRs.Rows(0).Item(0) & "")
        End If
        psRs = Nothing
    End Function

    ''' <summary>
    ''' Returns ecf_auto of the latest chart form with this code dated between Ibymd (when given)
    ''' and Ymd. Returns 0 when there is no row or on any error, and formValueSeek takes 0 to mean
    ''' no form.
    ''' </summary>
    Private Function EMRChartFormsRead(mrfCode As String, Chart As String, Ymd As String, Ibymd As String) As Double
        Dim ecfRs As DataTable = Nothing
        Dim ecfSql As String = ""

        On Error GoTo L0

        ecfSql = " SELECT ecf_auto FROM emrchartforms "
        ecfSql &= " WHERE ecf_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
        If Trim(Ibymd) <> "" Then
            ecfSql &= " AND ecf_ymd >= '" & MySqlHelper.EscapeString(Ibymd) & "' "
        End If
        ecfSql &= " AND ecf_ymd <= '" & MySqlHelper.EscapeString(Ymd) & "' "
        ecfSql &= " AND ecf_mrfcode = '" & MySqlHelper.EscapeString(mrfCode) & "' "

        ecfSql &= " ORDER BY ecf_ymd DESC "

        ' Reads from the "emr" database rather than WSREC.DBDir.
        ecfRs = My_SELECT(myCon, ecfSql, "emr")

        If ecfRs.Rows.Count = 0 Then
            EMRChartFormsRead = 0
        Else
            EMRChartFormsRead = ecfRs.Rows(0).Item("ecf_auto")
        End If
        ecfRs = Nothing
        On Error GoTo 0
        Exit Function
L0:
        On Error GoTo 0
        EMRChartFormsRead = 0
    End Function

    Private Function formValueSeek(mrfCode As String, Attr As String, Chart As String, Ymd As String, Ibymd As String) As String
        Dim ecfAuto As Double = 0
        Dim emrfTable As String = ""
        Dim xmlFile As String = ""
        Dim xmlDoc As XmlDocument
        Dim nList As XmlNodeList
        Dim eNode As XmlElement


        ' With Resume Next, a failure while loading or reading the XML does not throw, and the
        ' function goes on to the next statement.
        On Error Resume Next

        ecfAuto = EMRChartFormsRead(mrfCode, Chart, Ymd, Ibymd)
        If ecfAuto = 0 Then Return ""

        emrfTable = "emr.emrf" & mrfCode
        ' rtxtForm is passed as rText, and EMRFormXmlSeek clears its text when a form row is
        ' found.
        xmlFile = EMRFormXmlSeek(emrfTable, ecfAuto, mrfCode, rtxtForm)
        If xmlFile = "" Then Return ""
        If Dir(xmlFile) = "" Then Return ""

        xmlDoc = New XmlDocument

        With xmlDoc
            .Load(xmlFile)
        End With

        ' The root element is expected to be named "F" plus the form code.
        nList = xmlDoc.SelectNodes("F" & mrfCode)
        If nList Is Nothing OrElse nList.Count = 0 Then
            nList = Nothing
            Return ""
        End If

        ' Attr is used as an XPath relative to the root, and the answer is that element's "Value"
        ' attribute.
        eNode = nList.Item(0).SelectSingleNode(Attr)
        If eNode Is Nothing Then
            formValueSeek = ""
        Else
            formValueSeek = eNode.Attributes.GetNamedItem("Value").InnerText
        End If
        On Error GoTo 0

        eNode = Nothing
        nList = Nothing
        xmlDoc = Nothing
    End Function
    ''' <summary>
    ''' Writes the emrf_xml column of the matching form row to APPPATH\temp\F&lt;code&gt;.xml and
    ''' returns that path, or "" when there is no row or on error.
    ''' </summary>
    Public Function EMRFormXmlSeek(emrfTable As String, ecfAuto As Double, mrfCode As String, rText As Object) As String
        Dim emrfRs As DataTable = Nothing
        Dim emrfSql As String = ""
        Dim xmlFile As String = APPPATH & "\temp\F" & mrfCode & ".xml"

        ' Deleting first removes any file left by an earlier call, so a miss cannot leave old XML
        ' behind for the caller's Dir check.
        If System.IO.File.Exists(xmlFile) Then System.IO.File.Delete(xmlFile)
        On Error GoTo L0

        emrfSql = " SELECT * FROM " & emrfTable & " "
        emrfSql &= " WHERE emrf_ecfauto = " & ecfAuto & " "

        emrfRs = My_SELECT(myCon, emrfSql, "emr")

        If emrfRs.Rows.Count = 0 Then
            xmlFile = ""
        Else
            rText.Text = ""

            Dim sw As System.IO.StreamWriter
            ' Writes with the Korean ks_c_5601-1987 code page and overwrites rather than appends.
            sw = New System.IO.StreamWriter(xmlFile, False, System.Text.Encoding.GetEncoding("ks_c_5601-1987"))
            sw.Write(emrfRs.Rows(0).Item("emrf_xml").ToString())
            sw.Close()

        End If
        emrfRs = Nothing

        EMRFormXmlSeek = xmlFile

        On Error GoTo 0
        Exit Function
L0:
        EMRFormXmlSeek = ""
        On Error GoTo 0
    End Function

    Private Sub Size_Load()
        ' Applies the saved control sizes. A reset or save only takes effect when the form is next
        ' constructed, because this runs only in New.
        ControlsSize_Load(Me, mySet.pinfo_sizeSave)
    End Sub

    Private Sub 화면저장ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 화면저장ToolStripMenuItem.Click
        With mySet
            ' Collects the current control sizes into pinfo_sizeSave and saves them to persist
            ' them.
            ControlsSize_MakeCollection(Me, .pinfo_sizeSave)
            .Save()
        End With
    End Sub

    Private Sub 화면초기화ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 화면초기화ToolStripMenuItem.Click
        With mySet
            ' Clearing the setting means the next constructed form keeps its designer sizes.
            .pinfo_sizeSave = Nothing
            .Save()
        End With
    End Sub
End Class
