Imports FarPoint.Win.Spread

Namespace Global.pelnodexModComSpread

    Public Module modComSpread

        ''' <summary>
        ''' Gives each grid on the form the ordinary arrow cursor.
        ''' </summary>
        Public Sub SpreadSetCursor(ByVal frm As Form)
            For Each spr As FpSpread In pelnodexModCommon.modCommon.AllControls(frm).OfType(Of FpSpread)()
                spr.Cursor = Cursors.Default
            Next
        End Sub

    End Module

End Namespace
