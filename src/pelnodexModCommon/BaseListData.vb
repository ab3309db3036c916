Imports MySql.Data.MySqlClient

Namespace Global.pelnodexModCommon

    ''' <summary>
    ''' Options that the host sets for its screens.
    ''' </summary>
    Public Class BaseListData

        Public Class 환자특정정보
            ''' <summary>When True, the patient's values are limited to the current admission.</summary>
            Public Shared Property 현재입원일자기준 As Boolean = False
        End Class

    End Class

    ''' <summary>
    ''' A row of the host's admission table it (it_chart, it_ibymd, it_teymd).
    ''' </summary>
    Public Class ItData

        Public Property ibymd As String = ""

        ''' <summary>
        ''' Reads the latest admission that matches andWhere (" AND ..." conditions); an empty
        ''' model when there is none.
        ''' </summary>
        Public Shared Function GetModel(ByVal fields As String, ByVal andWhere As String) As ItData
            Dim model As New ItData
            Dim sql As String = ""
            Try
                sql = ""
                sql &= ControlChars.Lf & "SELECT " & fields
                sql &= ControlChars.Lf & "FROM it "
                sql &= ControlChars.Lf & "WHERE 1 = 1 " & andWhere
                sql &= ControlChars.Lf & "ORDER BY it_ibymd DESC LIMIT 1"

                Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, sql, modCommon.WSREC.DBDir)
                If dt.Rows.Count > 0 AndAlso dt.Columns.Contains("it_ibymd") Then
                    model.ibymd = Trim(dt.Rows(0)("it_ibymd") & "")
                End If
            Catch ex As Exception
                modCommon.ErrLog2(sql, True)
            End Try
            Return model
        End Function

    End Class

End Namespace
