Imports System.IO
Imports MySql.Data.MySqlClient
Imports cspVarSetup.clsVarSetup
Imports obsaTro

''' <summary>
''' Example host: does the hospital program's part and opens one of obsaTro's screens.
'''   Example.exe                                   the entry screen
'''   Example.exe info CHART YYYYMMDD [--admission] the patient's information window
''' The connection string comes from the environment variable OBSATRO_CONNECTION.
''' </summary>
Module Program

    <STAThread>
    Sub Main(args As String())
        Dim con As New MySqlConnection(Environment.GetEnvironmentVariable("OBSATRO_CONNECTION"))
        con.Open()

        Dim wsRec As New SuRec
        wsRec.DBDir = "CS2002"
        Dim appPath As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        Directory.CreateDirectory(Path.Combine(appPath, "temp"))

        If args.Contains("--admission") Then pelnodexModCommon.BaseListData.환자특정정보.현재입원일자기준 = True

        Dim pi As New clsPatientInfo
        If args.Length >= 3 AndAlso args(0) = "info" Then
            Dim desk As New Rectangle(0, 0, 800, 600)
            If Not pi.patientInformation(con, wsRec, args(1), args(2), desk, Nothing, appPath) Then
                Console.WriteLine("환자특정정보가 정의되어 있지 않습니다.")
                Return
            End If
        Else
            pi.pInfoBase(con, wsRec, Nothing, appPath)
        End If

        Application.Run(New ApplicationContext(Application.OpenForms(0)))
        con.Close()
    End Sub

End Module
