' Reads lab data from PostgreSQL for the result delivery screen and writes delivery details back
' onto test results. Every read goes through GetTable, which binds its values by position as @p0,
' @p1 and so on, and fills a new DataTable over a fresh connection. Both result lists share
' ResultsSql. The delivered flag decides which results come back, and the group-wise view decides
' whether a row is one test or one procedure group. UpdateResultDeliveryStatus runs DeliverySql
' once per item inside one transaction. In group-wise view the item's procedure code stands for
' its whole procedure group, which matches the grain of the list rows.
Imports System.Configuration
Imports Cylaza.Mediware.CAS.Domain
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    Public Class LabResultBLL
        ' Both lists: one row per test, or with group-wise view "Y" one row per bill and procedure group.
        Private Const ResultsSql As String =
            "SELECT (ROW_NUMBER() OVER (ORDER BY b.bmd_date, b.bm_no, g.pg_code, MIN(t.pd_code)))::text AS SlNo, " &
            "b.bmc_ipop, b.bm_no, b.bmc_slno, MIN(t.bmc_cnt) AS bmc_cnt, b.bmd_date, b.pt_no, p.ptc_name, g.pgc_desc, g.pg_code, " &
            "MIN(t.pd_code) AS pd_code, string_agg(d.pdc_desc, ', ' ORDER BY d.pdc_desc) AS pdc_desc, MIN(t.tsc_pdcodesub) AS tsc_pdcodesub, " &
            "COALESCE(n.nsc_desc, '') AS nsc_desc, COALESCE(b.ns_code, '') AS ns_code, MIN(t.tsc_urgent) AS tsc_urgent, p.ptc_type AS ttc_pttype, " &
            "MAX(t.tsc_deliveredto) AS tsc_deliveredto, MAX(t.tsd_deliverytime) AS tsd_deliverytime, MAX(u.usc_name) AS usc_name " &
            "FROM testresult t JOIN bill b ON b.bmc_slno = t.bmc_slno JOIN patient p ON p.pt_no = b.pt_no " &
            "JOIN procedure d ON d.pd_code = t.pd_code JOIN procgroup g ON g.pg_code = d.pg_code " &
            "LEFT JOIN nursstation n ON n.ns_code = b.ns_code LEFT JOIN users u ON u.us_code = t.tsc_deliveredby " &
            "WHERE t.tsc_printed = 'Y' AND (t.tsd_deliverytime IS NOT NULL) = (@p11 = 'Y') " &
            "AND (cardinality(@p0) = 0 OR d.pg_code = ANY(@p0)) AND b.ot_code = @p1 AND b.ho_code = @p2 " &
            "AND b.bmd_date >= @p3::date AND b.bmd_date < @p4::date + 1 " &
            "AND (@p5 = '' OR b.bm_no = @p5) AND (@p6 = '' OR b.pt_no = @p6) " &
            "AND (@p7 = '' OR p.ptc_name ILIKE '%' || @p7 || '%') AND (@p8 = '' OR g.pgc_desc ILIKE '%' || @p8 || '%') " &
            "AND (@p9 = '' OR d.pdc_desc ILIKE '%' || @p9 || '%') " &
            "AND (@p10 = '' OR (@p10 = 'ip' AND b.bmc_ipop = 'I') OR (@p10 = 'op' AND b.bmc_ipop = 'O') " &
            "OR (@p10 = 'hp' AND t.tsc_urgent = 'H') OR (@p10 IN ('vip', 'vvip') AND p.ptc_type = upper(@p10))) " &
            "AND (@p13 = '' OR t.tsc_serviceno = @p13) AND (@p14 = '' OR t.tsc_sampleno = @p14) AND (@p15 = '' OR t.tsc_worklistno = @p15) " &
            "GROUP BY b.bmc_slno, p.pt_no, g.pg_code, n.ns_code, " &
            "CASE WHEN @p12 = 'Y' THEN '' ELSE t.bmc_cnt || '/' || t.pd_code || '/' || t.tsc_pdcodesub END " &
            "ORDER BY b.bmd_date, b.bm_no, g.pg_code, MIN(t.pd_code)"

        ' "N" delivers a result not yet delivered; "Y" corrects one already delivered.
        ' In group-wise view an item stands for every test of its procedure group on that bill.
        Private Const DeliverySql As String =
            "UPDATE testresult t SET tsc_deliveredto = @to, tsd_deliverytime = @time, tsc_deliveredby = @by, " &
            "tsc_transmode = CASE WHEN @study = 'N' THEN @mode ELSE tsc_transmode END, " &
            "tsc_type = CASE WHEN @study = 'N' THEN @type ELSE tsc_type END " &
            "WHERE t.bmc_slno = @slno AND t.tsc_printed = 'Y' AND (t.tsd_deliverytime IS NOT NULL) = (@study = 'Y') " &
            "AND CASE WHEN @gw = 'Y' THEN t.pd_code IN (SELECT pd_code FROM procedure WHERE pg_code = " &
            "(SELECT pg_code FROM procedure WHERE pd_code = @pd)) " &
            "ELSE t.bmc_cnt = @cnt AND t.pd_code = @pd AND t.tsc_pdcodesub = @sub END"

        ''' <summary>
        ''' Each call builds a new, unopened connection from the LabResult connection string, and
        ''' the caller opens and disposes it.
        ''' </summary>
        Private Shared Function Connect() As NpgsqlConnection
            Return New NpgsqlConnection(ConfigurationManager.ConnectionStrings("LabResult").ConnectionString)
        End Function

        Private Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Using con As NpgsqlConnection = Connect(), cmd As New NpgsqlCommand(sql, con), da As New NpgsqlDataAdapter(cmd)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, If(values(i), ""))
                Next
                Dim dt As New DataTable
                da.Fill(dt)
                Return dt
            End Using
        End Function

        Public Function GetLabOutLet(ByVal hoCode As String) As String
            ' Takes the hospital's first lab outlet by code, or an empty string when it has none.
            Dim dt As DataTable = GetTable("SELECT ot_code FROM outlet WHERE ho_code = @p0 AND otc_lab = 'Y' ORDER BY ot_code LIMIT 1", hoCode)
            Return If(dt.Rows.Count > 0, dt.Rows(0)("ot_code").ToString, "")
        End Function

        Public Function GetLabParameter(ByVal hoCode As String, ByVal labOutlet As String) As LabParameter
            Dim dt As DataTable = GetTable("SELECT lpc_groupwiseview, lpc_srvcenosearch FROM labparam WHERE ho_code = @p0 AND ot_code = @p1", hoCode, labOutlet)
            ' A hospital and outlet with no parameter row give Nothing, so callers must check
            ' before reading the flags.
            If dt.Rows.Count = 0 Then Return Nothing
            Return New LabParameter With {.GroupwiseView = dt.Rows(0)("lpc_groupwiseview"), .EnableSrvceNosearch = dt.Rows(0)("lpc_srvcenosearch")}
        End Function

        Public Function GetLabBackdaysParameter(ByVal hoCode As String) As Integer
            ' MAX runs over every parameter row of the hospital, and COALESCE turns no rows into
            ' 0. The aggregate always yields exactly one row, so Rows(0) is present.
            Return GetTable("SELECT COALESCE(MAX(lpn_backdays), 0) AS backdays FROM labparam WHERE ho_code = @p0", hoCode).Rows(0)("backdays")
        End Function

        Public Function GetProcedureGroups(ByVal moduleName As String, ByVal userCode As String) As DataTable
            ' Returns only the groups of the given module that the user is linked to in
            ' userprocgroup, sorted by description.
            Return GetTable("SELECT g.pg_code, g.pgc_desc FROM procgroup g JOIN userprocgroup u ON u.pg_code = g.pg_code " &
                            "WHERE g.pgc_module = @p0 AND u.us_code = @p1 ORDER BY g.pgc_desc", moduleName, userCode)
        End Function

        Public Function GetNursingStationList(ByVal nsCode As String, ByVal hoCode As String) As DataTable
            ' An empty or Nothing nsCode lists every nursing station of the hospital; any other
            ' value lists only that one.
            Return GetTable("SELECT ns_code, nsc_desc FROM nursstation WHERE (@p0 = '' OR ns_code = @p0) AND ho_code = @p1 ORDER BY nsc_desc", nsCode, hoCode)
        End Function

        ''' <summary>
        ''' The filter value "ip" or "op" picks the bill kind, "hp" picks tests with urgent "H", and
        ''' "vip" or "vvip" matches that patient type exactly. The delivered value "Y" lists
        ''' delivered results; any other value lists undelivered ones.
        ''' </summary>
        Public Function GetReadyToDeliverResults(ByVal pgCodes As String, ByVal outlet As String, ByVal hoCode As String, ByVal fromDate As Date, ByVal toDate As Date,
                                                 ByVal billNo As String, ByVal patientNo As String, ByVal patientName As String, ByVal mainProcedure As String,
                                                 ByVal subProcedure As String, ByVal filter As String, ByVal delivered As String, ByVal groupWiseView As String,
                                                 ByVal serviceNo As String, ByVal sampleNo As String, ByVal workListNo As String) As DataTable
            ' Values map to ResultsSql in order. p0 is the group codes as a text array, where an
            ' empty array means all groups, p1 the outlet, p2 the hospital, and p3 to p4 the date
            ' range with the to date included whole. p5 to p9 are exact bill and patient numbers
            ' and substring matches on name, group and procedure. p12 is group-wise and p13 to p15
            ' are service, sample and work list numbers. Example: group-wise, tests T1 and T2 of
            ' one group on a bill give one row whose pd_code is the smaller code.
            Return GetTable(ResultsSql, SplitCodes(pgCodes), outlet, hoCode, fromDate, toDate, billNo, patientNo, patientName, mainProcedure,
                            subProcedure, filter, delivered, groupWiseView, serviceNo, sampleNo, workListNo)
        End Function

        Public Function GetDeliverdResults(ByVal pgCodes As String, ByVal outlet As String, ByVal hoCode As String, ByVal fromDate As Date, ByVal toDate As Date,
                                           ByVal billNo As String, ByVal patientNo As String, ByVal patientName As String, ByVal mainProcedure As String,
                                           ByVal subProcedure As String, ByVal filter As String, ByVal delivered As String, ByVal groupWiseView As String,
                                           ByVal serviceNo As String, ByVal sampleNo As String, ByVal workListNo As String) As DataTable
            ' Runs the same query as the ready list; only the delivered argument passed through
            ' decides which results come back.
            Return GetReadyToDeliverResults(pgCodes, outlet, hoCode, fromDate, toDate, billNo, patientNo, patientName, mainProcedure,
                                            subProcedure, filter, delivered, groupWiseView, serviceNo, sampleNo, workListNo)
        End Function

        Public Shared Function SplitCodes(ByVal codes As String) As String()
            ' Splits on commas, trims spaces and single quotes, and drops empties: "'A1', 'B1'"
            ' gives {"A1", "B1"}, while Nothing or "" gives an empty array.
            Return If(codes, "").Split(","c).Select(Function(c) c.Trim(" "c, "'"c)).Where(Function(c) c <> "").ToArray()
        End Function

        ''' <summary>
        ''' studyType "N" records a first delivery, only on printed results with no delivery time,
        ''' and also sets transmode and type. "Y" rewrites delivered to, time and by on results
        ''' already delivered. Without group-wise view an item matches one test by count, procedure
        ''' and sub code. With it, the item matches every test on the bill in the procedure group of
        ''' its procedure code.
        ''' </summary>
        Public Function UpdateResultDeliveryStatus(ByVal results As ReadyToDeliverResults, ByVal studyType As Char, ByVal groupWiseView As String) As Boolean
            Using con As NpgsqlConnection = Connect()
                con.Open()
                ' All items share one transaction, so either every item is written or none is.
                Using tran As NpgsqlTransaction = con.BeginTransaction()
                    For Each item As ResultDelivery In results.ListItems
                        Using cmd As New NpgsqlCommand(DeliverySql, con, tran)
                            cmd.Parameters.AddWithValue("to", item.DeliveredTo)
                            cmd.Parameters.AddWithValue("time", item.DeliveredTime)
                            cmd.Parameters.AddWithValue("by", item.DeliveredBy)
                            cmd.Parameters.AddWithValue("mode", item.TSCtransmode)
                            cmd.Parameters.AddWithValue("type", item.TSCtype)
                            cmd.Parameters.AddWithValue("study", studyType.ToString)
                            ' A Nothing view setting is sent as "" and is handled as not
                            ' group-wise.
                            cmd.Parameters.AddWithValue("gw", If(groupWiseView, ""))
                            cmd.Parameters.AddWithValue("slno", item.BMCSlno)
                            cmd.Parameters.AddWithValue("cnt", item.BMCcnt)
                            cmd.Parameters.AddWithValue("pd", item.PDcode)
                            cmd.Parameters.AddWithValue("sub", item.PDcodeSub)
                            ' An item that matches no row, such as a result delivered meanwhile
                            ' while studyType is "N", rolls back the items already written, and
                            ' the method reports False.
                            If cmd.ExecuteNonQuery() = 0 Then
                                tran.Rollback()
                                Return False
                            End If
                        End Using
                    Next
                    ' Reached only when every item changed at least one row; an empty ListItems
                    ' commits nothing and returns True.
                    tran.Commit()
                End Using
            End Using
            Return True
        End Function
    End Class
End Namespace
