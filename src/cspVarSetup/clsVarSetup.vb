Namespace Global.cspVarSetup

    ''' <summary>
    ''' Records that the host hands to its screens.
    ''' </summary>
    Public Class clsVarSetup

        ''' <summary>The host's work settings.</summary>
        Public Structure SuRec
            ''' <summary>Name of the main database, e.g. CS2002.</summary>
            Dim DBDir As String
        End Structure

        ''' <summary>The signed-in user.</summary>
        Public Class userRecord
        End Class

    End Class

End Namespace
