' Reads patient-information document definitions (pinfo rows) and their item rows (pinfoitems)
' from the database into value structures. Each reader first resets its structure with the
' matching Clear routine, so the arrays exist and the strings are blank, and then fills it from a
' DataRow. pInfoReadFromSeq queries by sequence and hands the first row to pInfoReadFromRs.
' EMRFormSeek queries mrform and passes the stored text to BLOBLoad, which writes it to a temp
' file through a rich-text control. The other helpers map codes to labels, parse hex colours and
' pin a window topmost.
Imports System.Data.SqlClient
Imports MySql
Imports MySql.Data
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports System.Security.Cryptography


Module modPatientInfo

    ''' <summary>
    ''' This is the Win32 SetWindowPos call, used only by FormToTop.
    ''' </summary>
    Private Declare Function SetWindowPos Lib "user32" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr,
    ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer,
    ByVal cy As Integer, ByVal wFlags As Integer) As Integer


    Public Structure pInfoItemsRecord

        ''' <summary>
        ''' This field holds the pi_seq of the pinfo row that owns the item, read from pii_piseq.
        ''' </summary>
        Dim piSeq As Long 'Patient information Sequence
        Dim Attr As String '속성
        Dim Seq As Long 'Attribute Sequence
        Dim Name As String '항목명
        Dim Min As Double '결과 Min값
        Dim Max As Double '결과 Max값
        Dim Format As String '포맷형식
        Dim foreColor As String '전경색
        Dim backColor As String '배경색
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String

    End Structure

    Public Structure pInfoRecord
        Dim Seq As Long 'Patient information Sequence
        Dim Type As String '문서종류: 기본, 기술서, 보고서, 점검지
        Dim pName As String '문서명
        Dim Form As String '서식
        Dim formName As String '서식명
        ''' <summary>
        ''' Attr, attrType and attrName each hold three slots, where index 0 to 2 maps to columns
        ''' suffixed 1 to 3.
        ''' </summary>
        Dim Attr() As String '속성1, 속성2, 속성3
        Dim attrType() As String '속성종류1, 속성종류2, 속성종류3
        Dim attrName() As String '속성명1, 속성명2, 속성명3
        Dim Etc1 As String 'Evaulation Tool Code
        Dim Etc2 As String
        Dim Etc3 As String

        ''' <summary>
        ''' This array starts empty after pInfoRecordClear; the readers here never fill it.
        ''' </summary>
        Dim piiR() As pInfoItemsRecord

    End Structure


    Public Function FormToTop(ByVal hWnd As Long) As Long
        ' Passing -1 as the insert-after handle makes the window topmost. Flag &H1 keeps its size,
        ' so the 1x1 size is ignored, but the window is still moved to 0,0.
        FormToTop = SetWindowPos(hWnd, -1, 0, 0, 1, 1, &H1)
    End Function

    ''' <summary>
    ''' This passes the table names pinfo and pinfoitems to TableCreate on the shared connection and
    ''' database.
    ''' </summary>
    Public Sub kichoTableCreate()
        TableCreate(myCon, "", WSREC.DBDir, "pinfo")
        TableCreate(myCon, "", WSREC.DBDir, "pinfoitems")
    End Sub

    Public Sub pInfoRecordClear(ByRef piR As pInfoRecord)

        piR.Seq = 0
        piR.Type = ""
        piR.pName = ""
        piR.Form = ""
        piR.formName = ""
        ' ReDim with (2) gives three elements. pInfoReadFromRs indexes 0 to 2 without allocating,
        ' so it depends on this step.
        ReDim piR.Attr(2)
        ReDim piR.attrType(2)
        ReDim piR.attrName(2)
        For i As Integer = 0 To 2
            piR.Attr(i) = ""
            piR.attrType(i) = ""
            piR.attrName(i) = ""
        Next
        piR.Etc1 = ""
        piR.Etc2 = ""
        piR.Etc3 = ""
        ' ReDim with (-1) leaves a zero-length array rather than Nothing, so Length and loops work
        ' on it safely.
        ReDim piR.piiR(-1)
    End Sub

    Public Sub pInfoItemsRecordClear(ByRef piiR As pInfoItemsRecord)
        piiR.piSeq = 0
        piiR.Attr = ""
        piiR.Seq = 0
        piiR.Name = ""
        piiR.Min = 0
        piiR.Max = 0
        piiR.Format = ""
        piiR.foreColor = ""
        piiR.backColor = ""
        piiR.Etc1 = ""
        piiR.Etc2 = ""
        piiR.Etc3 = ""

    End Sub


    Public Function pInfoReadFromSeq(ByVal Seq As Long, ByRef piR As pInfoRecord) As Boolean
        Dim dt As DataTable = Nothing
        Dim sSql As String = ""
        pInfoReadFromSeq = False
        ' The record is cleared first, so a caller that gets False still receives blank fields and
        ' allocated arrays.
        pInfoRecordClear(piR)

        Try
            sSql = " SELECT * FROM pinfo "
            sSql = sSql & " WHERE pi_seq = " & Seq & " "

            dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
        End Try

        ' A query that throws, which is logged, and a query with no matching row both end here and
        ' return False.
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            Exit Function
        End If

        Dim dR As DataRow = dt.Rows(0)
        pInfoReadFromSeq = True
        piR = pInfoReadFromRs(dR)

        dt = Nothing

    End Function

    Public Function pInfoReadFromRs(ByVal dR As DataRow) As pInfoRecord
        Dim piR As pInfoRecord = Nothing
        ' Without this clear, Attr, attrType and attrName would be Nothing and the indexed
        ' assignments below would throw.
        pInfoRecordClear(piR)

        ' Text columns are joined with "" so that DBNull becomes an empty string before Trim.
        ' pi_seq is assigned directly and so must be non-null.
        piR.Seq = dR.Item("pi_seq")
        piR.Type = Trim(dR.Item("pi_type") & "")
        piR.pName = Trim(dR.Item("pi_name") & "")
        piR.Form = Trim(dR.Item("pi_form") & "")
        piR.formName = Trim(dR.Item("pi_formname") & "")
        piR.Attr(0) = Trim(dR.Item("pi_attr1") & "")
        piR.Attr(1) = Trim(dR.Item("pi_attr2") & "")
        piR.Attr(2) = Trim(dR.Item("pi_attr3") & "")
        piR.attrType(0) = Trim(dR.Item("pi_attrtype1") & "")
        piR.attrType(1) = Trim(dR.Item("pi_attrtype2") & "")
        piR.attrType(2) = Trim(dR.Item("pi_attrtype3") & "")
        piR.attrName(0) = Trim(dR.Item("pi_attrname1") & "")
        piR.attrName(1) = Trim(dR.Item("pi_attrname2") & "")
        piR.attrName(2) = Trim(dR.Item("pi_attrname3") & "")
        piR.Etc1 = Trim(dR.Item("pi_etc1") & "")
        piR.Etc2 = Trim(dR.Item("pi_etc2") & "")
        piR.Etc3 = Trim(dR.Item("pi_etc3") & "")
        Return piR
    End Function

    Public Function pInfoItemsReadFromRs(ByVal dR As DataRow) As pInfoItemsRecord
        Dim piiR As pInfoItemsRecord = Nothing
        pInfoItemsRecordClear(piiR)

        piiR.piSeq = dR.Item("pii_piseq")
        piiR.Attr = Trim(dR.Item("pii_attr") & "")
        piiR.Seq = dR.Item("pii_seq")
        piiR.Name = Trim(dR.Item("pii_name") & "")
        ' pii_min, pii_max and the two sequence columns are converted directly to numbers, so
        ' these columns must be non-null.
        piiR.Min = dR.Item("pii_min")
        piiR.Max = dR.Item("pii_max")
        piiR.Format = Trim(dR.Item("pii_format") & "")
        piiR.foreColor = Trim(dR.Item("pii_forecolor") & "")
        piiR.backColor = Trim(dR.Item("pii_backcolor") & "")
        piiR.Etc1 = Trim(dR.Item("pii_etc1") & "")
        piiR.Etc2 = Trim(dR.Item("pii_etc2") & "")
        piiR.Etc3 = Trim(dR.Item("pii_etc3") & "")
        Return piiR
    End Function

    ''' <summary>
    ''' Trim lets " 1 " match. Any other code returns "".
    ''' </summary>
    Public Function piTypeNameSeek(ByVal piType As String) As String
        piTypeNameSeek = ""
        'PI_TYPE: 0:장기요양점검표, 1:EMR서식

        Select Case Trim(piType)
            Case "0"
                piTypeNameSeek = "장기요양점검표"
            Case "1"
                piTypeNameSeek = "EMR서식"
        End Select

    End Function

    Public Function attrTypeNameSeek(ByVal piType As String) As String
        attrTypeNameSeek = ""
        '속성종류: 1:텍스트, 2:결과범위, 3:포맷형식

        Select Case Trim(piType)
            Case "1"
                attrTypeNameSeek = "텍스트"
            Case "2"
                attrTypeNameSeek = "결과범위"
            Case "3"
                attrTypeNameSeek = "포맷형식"
        End Select

    End Function

    ''' <summary>
    ''' The return value is the temp file path when a row exists, or "" when no row exists or any
    ''' error occurs.
    ''' </summary>
    Public Function EMRFormSeek(ByVal mrfCode As String, ByVal rText As Object) As String

        Dim dt As DataTable = Nothing
        Dim sSql As String = ""
        ' For example, mrfCode A01 gives APPPATH\temp\FA01.xml.
        Dim blobFile As String = APPPATH & "\temp\F" & mrfCode & ".xml"
        ' Any earlier file is deleted first, so a failed or empty load cannot leave stale content
        ' at the returned path.
        If Dir(blobFile) <> "" Then
            Kill(blobFile)
        End If

        On Error GoTo ErrorHandle
        sSql = " SELECT * FROM mrform "
        sSql = sSql & " WHERE mrf_code = '" & MySqlHelper.EscapeString(mrfCode) & "' "
        dt = My_SELECT(myCon, sSql, "emr")

        If dt.Rows.Count = 0 Then
            blobFile = ""
        Else
            '서식 BLODB - RichTextBox에 LOAD  rft파일로 만든다.
            rText.Text = ""
            ' If mrf_xml is blank, BLOBLoad writes nothing, yet the path is still returned. If
            ' mrf_xml is DBNull, the String conversion raises and ErrorHandle returns "".
            BLOBLoad(rText, dt.Rows(0).Item("mrf_xml"), blobFile, 0)
        End If
        dt = Nothing
        EMRFormSeek = blobFile

        On Error GoTo 0
        Exit Function

ErrorHandle:
        EMRFormSeek = ""

        On Error GoTo 0
        Exit Function

    End Function


    ''' <summary>
    ''' rText is late-bound and must expose Text and SaveFile. The function returns False for null,
    ''' empty or whitespace input and True after saving.
    ''' </summary>
    Public Function BLOBLoad(ByVal rText As Object, ByVal sField As String, ByRef blobFile As String, Optional ByVal blobType As Integer = 0) As Boolean


        '1. ByVal rText As RichTextBox: BLOB을 Load할 컨트롤 명
        '3. ByVal sField As String : MYSQL 필드명

        BLOBLoad = False
        If String.IsNullOrEmpty(sField) = True Then
            Exit Function
        End If
        If Trim(sField) = "" Then Exit Function

        With rText
            .Text = ""
            .Text = sField
            If Trim(.Text) <> "" Then
                ' The text is written as plain text, overwriting blobFile.
                .SaveFile(blobFile, RichTextBoxStreamType.PlainText)
            End If
        End With

        BLOBLoad = True

    End Function


    ''' <summary>
    ''' Mid slices the string into three hex pairs that Val parses. For example, "#FF8000" becomes
    ''' "FF8000", which gives r=255, g=128 and b=0.
    ''' </summary>
    Public Function ConvertToRgb(ByVal HexColor As String) As Color
        '색상 : FFFFFF
        '앞 2자리 : R -> 빨강(RED)
        '중간 2자리 : G -> 녹색(GREEN)
        '뒷 2자리 : B -> 파랑(BULE)
        Dim r As String = ""
        Dim g As String = ""
        Dim b As String = ""
        HexColor = Replace(HexColor, "#", "")
        ' r, g and b are Strings holding Val's numeric result, and FromArgb converts them back to
        ' Integer.
        r = Val("&H" & Mid(HexColor, 1, 2))
        g = Val("&H" & Mid(HexColor, 3, 2))
        b = Val("&H" & Mid(HexColor, 5, 2))
        Return Color.FromArgb(r, g, b)
    End Function

End Module
