' Opens two patient-information windows from outside callers. Each entry point first copies the
' caller's connection, setup record and optional application path into shared module fields, then
' calls kichoTableCreate, so those fields must be set before the forms or queries use them.
' patientInformation loads every pinfo row in pi_seq order, hands the rows to a new FrmPatientInfo
' and shows it only when at least one row came back.
Option Explicit On

Imports System.Linq
Imports MySql.Data.MySqlClient
Imports cspVarSetup.clsVarSetup
Imports pelnodexModCommon.modCommon
Imports obsaTro.modPatientInfo
Imports pelnodexModComSpread.modComSpread

Public Class clsPatientInfo
    Public Sub New()
        MyBase.New()
    End Sub
#Region "1.基本情報入力"
    '****************************************************************
    ' 機能：　基本情報入力メイン
    '
    ' 返り値：なし
    ' 
    ' 機能説明：
    '
    ' 備考：
    '   Date        Name        Reason
    '****************************************************************
    Public Sub pInfoBase(tCon As MySqlConnection, twsRec As SuRec, Optional tUser As userRecord = Nothing, Optional tPath As String = "")
        ' When FormActing reports the base-information form as already active, no second instance
        ' is created and the shared state is left unchanged.
        If FormActing("frmPatientInfoBase", True) = True Then Exit Sub
        myCon = tCon
        WSREC = twsRec
        If tPath <> "" Then APPPATH = tPath
        kichoTableCreate()
        Dim pib As New frmPatientInfobase
        pib.Show()
    End Sub
#End Region

#Region "2.患者情報表示"
    Private Function pInfoDataTable(Chart As String, Ymd As String) As DataTable
        Dim strSql As String = ""
        Try
            strSql = " SELECT * FROM pinfo "
            strSql += " ORDER BY pi_seq ASC "
            ' Any failure logs the SQL text and returns Nothing, which the caller treats the same
            ' as an empty result.
            Dim dt As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)
            Return dt
        Catch ex As Exception
            ErrLog2(strSql, True)
            Return Nothing
        End Try
    End Function

    Public Function patientInformation(tCon As MySqlConnection, tWSREC As SuRec, Chart As String, Ymd As String, DeskTopBound As Rectangle,
                           Optional tUser As userRecord = Nothing, Optional tPath As String = "") As Boolean
        Dim Result As Boolean = False
        ' Any open FrmPatientInfo is disposed first, so at most one of these windows stays open
        ' after this call.
        patientInfoClose()
        myCon = tCon
        WSREC = tWSREC
        If tPath <> "" Then APPPATH = tPath
        kichoTableCreate()
        Dim dt As DataTable = pInfoDataTable(Chart, Ymd)
        ' With no rows, no form is created and the function returns False.
        If dt IsNot Nothing AndAlso 0 < dt.Rows.Count Then
            Dim f As FrmPatientInfo = New FrmPatientInfo()
            f.pInfoLoad_DataTable(dt, Chart, Ymd)
            ' A default position is applied only when no saved size exists.
            If f.mySet.pinfo_sizeSave Is Nothing Then
                'デスクトップの右下を表示位置にする。
                ' 作業領域が最も右にあるスクリーンを得る
                Dim rightScreen As Screen = Screen.AllScreens.AsEnumerable.OrderByDescending(Function(src) src.WorkingArea.X)(0)
                ' With a rightmost screen at X=1920 and width 1920 and a form 400 wide, this gives
                ' 3440. A desktop bound ending at 3600 is clamped to 3440, which keeps the form's
                ' right edge on the screen.
                Dim rightbottomScreenPoint As Integer = rightScreen.Bounds.X + rightScreen.Bounds.Width - f.Width
                Dim tLeft As Integer = DeskTopBound.X + DeskTopBound.Width
                If tLeft > rightbottomScreenPoint Then
                    tLeft = rightbottomScreenPoint
                End If
                Dim tTop As Integer = DeskTopBound.Y
                f.Location = New Point(tLeft, tTop)
            End If
            f.Show()
            Result = True
        End If
        Return Result
    End Function

    Public Sub patientInfoClose()
        ' The form is looked up by its name in the application's open-form collection.
        Dim pf = Application.OpenForms("FrmPatientInfo")
        If pf IsNot Nothing Then pf.Dispose()
    End Sub
#End Region

End Class
