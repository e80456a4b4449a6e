' Builds separate fixture data for one test in the PostgreSQL database named by RD_DB, and gives
' the tests helpers to write and read rows. Every code is a short name followed by the instance's
' Id, so tests can share one database without colliding. Code turns a short name into the stored
' code. AddResult adds a patient, bill and test result under the fixture's hospital, while Exec
' and Read run ad hoc SQL through Command.
Imports Npgsql
Imports NpgsqlTypes

' One test's own rows: a hospital with its lab outlet and lab parameters, a counter outlet, a user allowed two
' procedure groups of module LAB (A: tests T1, T2; B: test T3) and two nursing stations N1, N2.
Public Class Lab
    ''' <summary>
    ''' Ten hex characters of a new GUID, distinct for each instance, appended to every code this
    ''' fixture writes.
    ''' </summary>
    Public ReadOnly Id As String = Guid.NewGuid().ToString("N").Substring(0, 10)
    Public ReadOnly Ho As String = "H" & Id, Outlet As String = "O" & Id, User As String = "U" & Id

    ''' <summary>
    ''' The labparam row takes groupWise and serviceSearch as its two flags and stores 7 back days.
    ''' The lab outlet is "L" &amp; Id, while Outlet, where results go by default, is the non-lab
    ''' counter outlet.
    ''' </summary>
    Public Sub New(Optional ByVal groupWise As String = "N", Optional ByVal serviceSearch As String = "Y")
        Exec("INSERT INTO outlet VALUES ('L' || @p0, 'H' || @p0, 'Lab', 'Y'), ('O' || @p0, 'H' || @p0, 'Counter', 'N');" &
             "INSERT INTO labparam VALUES ('H' || @p0, 'L' || @p0, @p1, @p2, 7);" &
             "INSERT INTO users VALUES ('U' || @p0, 'Tester ' || @p0);" &
             "INSERT INTO procgroup VALUES ('A' || @p0, 'HAEMATOLOGY ' || @p0, 'LAB'), ('B' || @p0, 'BIOCHEMISTRY ' || @p0, 'LAB');" &
             "INSERT INTO userprocgroup VALUES ('U' || @p0, 'A' || @p0), ('U' || @p0, 'B' || @p0);" &
             "INSERT INTO procedure VALUES ('T1' || @p0, 'Blood Count', 'A' || @p0), ('T2' || @p0, 'Haemoglobin', 'A' || @p0), ('T3' || @p0, 'Glucose', 'B' || @p0);" &
             "INSERT INTO nursstation VALUES ('N1' || @p0, 'WARD ONE', 'H' || @p0), ('N2' || @p0, 'WARD TWO', 'H' || @p0);",
             Id, groupWise, serviceSearch)
    End Sub

    ''' <summary>
    ''' Code("B2") gives the bill number that AddResult writes for bill "2", and Code("N1") gives
    ''' nursing station N1's code.
    ''' </summary>
    Public Function Code(ByVal name As String) As String
        Return name & Id
    End Function

    ' A result of test T1, T2 or T3 on bill "S" & bill; returns the bill's serial number. The bill's first result sets its patient and kind.
    Public Function AddResult(ByVal bill As String, ByVal test As String, Optional ByVal ipop As String = "O", Optional ByVal ns As String = Nothing,
                              Optional ByVal ptType As String = "", Optional ByVal urgent As String = "N", Optional ByVal printed As String = "Y",
                              Optional ByVal daysAgo As Integer = 1, Optional ByVal outlet As String = Nothing, Optional ByVal ho As String = Nothing,
                              Optional ByVal deliveredTo As String = Nothing) As String
        ' ON CONFLICT DO NOTHING keeps the patient and bill from a bill's first call, so later
        ' results on it reuse its type, kind, ward, outlet and date. Each result's count is the
        ' bill's existing result count plus one, giving "1", "2" and "3" for three results. A
        ' deliveredTo value marks the result as delivered now by this fixture's user.
        Exec("INSERT INTO patient VALUES ('P' || @p1, 'NAME ' || @p1, @p2) ON CONFLICT DO NOTHING;" &
             "INSERT INTO bill VALUES ('S' || @p1, 'B' || @p1, now() - make_interval(days => @p3), @p4, 'P' || @p1, @p5, @p6, @p7) ON CONFLICT DO NOTHING;" &
             "INSERT INTO testresult (bmc_slno, bmc_cnt, pd_code, tsc_pdcodesub, tsc_urgent, tsc_printed, tsc_sampleno, tsc_worklistno, tsc_serviceno," &
             " tsc_deliveredto, tsd_deliverytime, tsc_deliveredby) VALUES ('S' || @p1, (SELECT count(*) + 1 FROM testresult WHERE bmc_slno = 'S' || @p1)::text," &
             " @p8 || @p0, @p8 || @p0, @p9, @p10, 'SM' || @p1, 'WL' || @p1, 'SV' || @p1, @p11, CASE WHEN @p11 IS NULL THEN NULL ELSE now() END," &
             " CASE WHEN @p11 IS NULL THEN NULL ELSE 'U' || @p0 END)",
             Id, bill & Id, ptType, daysAgo, ipop, If(ns Is Nothing, Nothing, ns & Id), If(outlet, Me.Outlet), If(ho, Me.Ho), test, urgent, printed, deliveredTo)
        Return "S" & bill & Id
    End Function

    Public Shared Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using cmd As NpgsqlCommand = Command(sql, values), con As NpgsqlConnection = cmd.Connection
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' The first row of a query, its columns by name.
    Public Shared Function Read(ByVal sql As String, ByVal ParamArray values() As Object) As Dictionary(Of String, Object)
        Using reader As NpgsqlDataReader = Command(sql, values).ExecuteReader(Data.CommandBehavior.CloseConnection)
            If Not reader.Read() Then Return Nothing
            Return Enumerable.Range(0, reader.FieldCount).ToDictionary(Function(i) reader.GetName(i), Function(i) reader.GetValue(i))
        End Using
    End Function

    Private Shared Function Command(ByVal sql As String, ByVal values() As Object) As NpgsqlCommand
        Dim con As New NpgsqlConnection(Environment.GetEnvironmentVariable("RD_DB"))
        con.Open()
        Dim cmd As New NpgsqlCommand(sql, con)
        For i As Integer = 0 To values.Length - 1
            ' Integer values are typed Integer, which make_interval needs for its days argument,
            ' and every other value is typed Text. Nothing becomes SQL NULL.
            cmd.Parameters.Add(New NpgsqlParameter("p" & i, If(TypeOf values(i) Is Integer, NpgsqlDbType.Integer, NpgsqlDbType.Text)) With {.Value = If(values(i), DBNull.Value)})
        Next
        Return cmd
    End Function
End Class
