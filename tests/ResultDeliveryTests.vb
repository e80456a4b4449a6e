' Runs the Result Delivery page end to end. Each test builds its own Lab fixture, signs in through
' PageClient, and checks the listed bill serial numbers, the messages in the HTML and the stored
' rows. Rows are ticked by posting the same fields the client script sets, and Delivered reads the
' stored delivery columns back.
Imports System.Globalization
Imports Xunit

Public Class ResultDeliveryTests
    Private ReadOnly page As New PageClient

    ''' <summary>
    ''' Dates are sent in the page's dd/MM/yyyy form; Day(0) is today.
    ''' </summary>
    Private Shared Function Day(ByVal offset As Integer) As String
        Return Date.Today.AddDays(offset).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    ' The fields the client script sets when a Not Delivered row is ticked and its Delivered To typed.
    Private Shared Function Tick(ByVal row As String, ByVal deliveredTo As String, ByVal time As String) As String()
        Return {row & "chkWhetherSelected", "on", row & "txtDeliveredTo", deliveredTo, row & "hdnDeliveredTo", deliveredTo,
                row & "txtDeliveredTime", time, row & "hdnDeliveredTime", time}
    End Function

    ''' <summary>
    ''' Reads only the bill's first result by count, since Read returns one row.
    ''' </summary>
    Private Shared Function Delivered(ByVal slno As String) As Dictionary(Of String, Object)
        Return Lab.Read("SELECT tsc_deliveredto, tsd_deliverytime, tsc_deliveredby, tsc_transmode, tsc_type FROM testresult WHERE bmc_slno = @p0 ORDER BY bmc_cnt", slno)
    End Function

    <Fact>
    Public Sub Open_ListsPrintedUndeliveredResultsWithTheirCounts()
        Dim lab As New Lab
        Dim ip As String = lab.AddResult("1", "T1", ipop:="I", ns:="N1", ptType:="VIP", urgent:="H", daysAgo:=2)
        Dim op As String = lab.AddResult("2", "T3", ptType:="VVIP")
        lab.AddResult("3", "T2", deliveredTo:="SELF")
        page.SignIn(lab)
        ' The inpatient bill is two days old, so it sorts before the outpatient one, and the
        ' delivered bill 3 is left out. The counts show that VIP and VVIP are counted apart, one
        ' each.
        Assert.Equal({ip, op}, page.Listed())
        Assert.Equal({"2", "1", "1", "1", "1", "1"}, {"LBlresults", "LBLip", "LBLop", "LBLhp", "LBLvip", "LBLvvip"}.Select(AddressOf page.Count))
    End Sub

    <Fact>
    Public Sub Open_WithoutASession_ShowsPageLoadError()
        ' A fresh client has no session cookie, so the page has no signed-in user.
        page.Open("/LabResult/ResultDelivery.aspx?Module=LAB")
        Assert.Contains("ShowError('Warning','Page load error')", page.Html)
    End Sub

    <Fact>
    Public Sub Search_NarrowsByBillNumberOrPatientName_AndRefusesFromAfterTo()
        Dim lab As New Lab
        Dim first As String = lab.AddResult("1", "T1", daysAgo:=2), second As String = lab.AddResult("2", "T1")
        page.SignIn(lab)
        page.Click("BTNsearchProcess", "hdnBillNo", lab.Code("B2"))
        Assert.Equal({second}, page.Listed())
        ' The bill number is cleared, and the name search is a case-insensitive substring match,
        ' so "name 1" & Id finds "NAME 1" & Id.
        page.Click("BTNsearchProcess", "hdnBillNo", "", "hdnPatientName", lab.Code("name 1"))
        Assert.Equal({first}, page.Listed())
        page.Click("BTNsearchProcess", "hdnFrmDate", Day(1), "hdnToDate", Day(0))
        Assert.Contains("ShowError('Warning','From date should not be greater than To date')", page.Html)
    End Sub

    <Fact>
    Public Sub SummaryFilter_Vip_KeepsOnlyVipRows()
        Dim lab As New Lab
        Dim vip As String = lab.AddResult("1", "T1", ptType:="VIP")
        lab.AddResult("2", "T1", ptType:="VVIP")
        lab.AddResult("3", "T1")
        page.SignIn(lab)
        ' The "vip" filter compares patient type exactly, so VVIP and untyped patients drop out.
        page.Click("BTNsearchProcess", "hdnFilterTxt", "vip")
        Assert.Equal({vip}, page.Listed())
    End Sub

    <Fact>
    Public Sub DeliveredList_ShowsWhoDeliveredToWhomAndWhen()
        Dim lab As New Lab
        Dim done As String = lab.AddResult("1", "T1", deliveredTo:="MOTHER")
        lab.AddResult("2", "T1")
        page.SignIn(lab)
        page.Raise("btnDelivered")
        Assert.Equal({done}, page.Listed())
        ' Rendered ids use _ where names use $, so the row prefix is converted to match them.
        Dim row As String = page.Row(done).Replace("$", "_")
        Assert.Contains("Tester " & lab.Id, page.Html)
        Assert.Matches(row & "txtDeliveredTo[^>]*value=""MOTHER""", page.Html)
        Assert.Matches(row & "txtDeliveredTime[^>]*value=""" & Day(0) & " \d\d:\d\d:\d\d [AP]M""", page.Html)
    End Sub

    <Fact>
    Public Sub Deliver_StoresDeliveredToAndTime_AndMovesTheRowToDelivered()
        Dim lab As New Lab
        Dim slno As String = lab.AddResult("1", "T1")
        page.SignIn(lab)
        ' "02:15:30 PM" today is stored as 14:15:30, together with the signed-in user and the
        ' transmode and type that the page writes.
        page.Click("BTNsaveAll", Tick(page.Row(slno), "MOTHER", Day(0) & " 02:15:30 PM"))
        Assert.Contains("ShowSuccess();", page.Html)
        Assert.Equal(New Object() {"MOTHER", Date.Today.Add(New TimeSpan(14, 15, 30)), lab.User, "I", "LAB"}, Delivered(slno).Values)
        page.Raise("btnNotDelivered")
        Assert.Empty(page.Listed())
        page.Raise("btnDelivered")
        Assert.Equal({slno}, page.Listed())
    End Sub

    <Fact>
    Public Sub Deliver_RefusesBlankDeliveredToOrTimeAndNothingTicked()
        Dim lab As New Lab
        Dim slno As String = lab.AddResult("1", "T1")
        page.SignIn(lab)
        Dim row As String = page.Row(slno)
        page.Click("BTNsaveAll", Tick(row, "", Day(0) & " 09:00:00 AM").Concat({"hdnRsltErr", "Y"}).ToArray())
        Assert.Contains("ShowError('Warning','Delivered To cannot be blank')", page.Html)
        ' Each later case signs in again and so posts from a fresh page.
        page.SignIn(lab)
        page.Click("BTNsaveAll", Tick(row, "MOTHER", ""))
        Assert.Contains("ShowError('Warning','Delivered Time cannot be blank')", page.Html)
        page.SignIn(lab)
        page.Click("BTNsaveAll")
        Assert.Contains("ShowError('Warning','No item selected')", page.Html)
        ' None of the refused saves wrote anything.
        Assert.Equal(DBNull.Value, Delivered(slno)("tsc_deliveredto"))
    End Sub

    <Fact>
    Public Sub Deliver_KeepsNothingWhenOneResultCannotBeWritten()
        Dim lab As New Lab
        Dim first As String = lab.AddResult("1", "T1", daysAgo:=2), second As String = lab.AddResult("2", "T1")
        page.SignIn(lab)
        ' The ticks are built from the page as it was listed, before the second result is
        ' delivered behind its back.
        Dim ticks As String() = Tick(page.Row(first), "MOTHER", Day(0) & " 09:00:00 AM").Concat(Tick(page.Row(second), "FATHER", Day(0) & " 09:00:00 AM")).ToArray()
        ' DeliverySql in first-delivery mode now matches no row for the second item, so the first
        ' item's update is rolled back too.
        Lab.Exec("UPDATE testresult SET tsc_deliveredto = 'ELSEWHERE', tsd_deliverytime = now() WHERE bmc_slno = @p0", second)
        page.Click("BTNsaveAll", ticks)
        Assert.Contains("ShowError('Warning','Unable to update result delivered status')", page.Html)
        Assert.Equal(DBNull.Value, Delivered(first)("tsc_deliveredto"))
    End Sub

    <Fact>
    Public Sub Correct_StoresTheChangedDeliveredTo_AndNeedsATickedRow()
        Dim lab As New Lab
        Dim slno As String = lab.AddResult("1", "T1", deliveredTo:="MOTHER")
        page.SignIn(lab)
        page.Raise("btnDelivered")
        ' In the delivered list, saving with no row ticked is refused.
        page.Click("BTNsaveAll")
        Assert.Contains("ShowError('Warning','Must select any result')", page.Html)
        Dim row As String = page.Row(slno)
        ' Corrections use the delivered list's own checkbox, and only Delivered To changes.
        page.Click("BTNsaveAll", row & "chkWhetherSelectedDeliverd", "on", row & "txtDeliveredTo", "FATHER")
        Assert.Contains("ShowSuccess();", page.Html)
        Assert.Equal("FATHER", CStr(Delivered(slno)("tsc_deliveredto")))
    End Sub

    <Fact>
    Public Sub PatientNumber_DigitsBecomeTheFullNumber()
        page.SignIn(New Lab)
        ' The expected values assume the site's PatientNoPrefix of PT and eight PatientNoDigits. "
        ' 42 " is trimmed and padded to PT00000042, while a number that contains letters is only
        ' trimmed and upper-cased.
        page.Raise("btrefresh", "txtPatientNo", " 42 ")
        Assert.Matches("\$txtPatientNo""[^>]*value=""PT00000042""", page.Html)
        page.Raise("btrefresh", "txtPatientNo", " pt00000007 ")
        Assert.Matches("\$txtPatientNo""[^>]*value=""PT00000007""", page.Html)
    End Sub

    <Fact>
    Public Sub PatientKindAndNursingStation_FilterTogether()
        Dim lab As New Lab
        Dim ward1 As String = lab.AddResult("1", "T1", ipop:="I", ns:="N1", daysAgo:=3)
        Dim ward2 As String = lab.AddResult("2", "T1", ipop:="I", ns:="N2", daysAgo:=2)
        Dim op As String = lab.AddResult("3", "T1")
        page.SignIn(lab)
        Dim ward1Only As String() = {"hdnNSCodes", "'" & lab.Code("N1") & "'", "hdnWhetherAllNS", "N"}
        page.Click("BTNsearchProcess", ward1Only.Concat({"cmbptype", "I"}).ToArray())
        Assert.Equal({ward1}, page.Listed())
        page.Click("BTNsearchProcess", ward1Only.Concat({"cmbptype", "O"}).ToArray())
        ' With ward N1 still chosen, kind O lists the outpatient bill, which has no nursing
        ' station.
        Assert.Equal({op}, page.Listed())
        page.Click("BTNsearchProcess", "cmbptype", "I", "hdnNSCodes", "", "hdnWhetherAllNS", "")
        ' Clearing the ward choice lists both inpatient bills, oldest first.
        Assert.Equal({ward1, ward2}, page.Listed())
    End Sub

    <Fact>
    Public Sub ProcedureGroups_KeepToTheUsersGroupsAndTheChosenOnes()
        Dim lab As New Lab
        Dim a As String = lab.AddResult("1", "T1", daysAgo:=2), b As String = lab.AddResult("2", "T3")
        ' Group C is not linked to the user, so bill 3 is never listed.
        Lab.Exec("INSERT INTO procgroup VALUES ('C' || @p0, 'SEROLOGY', 'LAB'); INSERT INTO procedure VALUES ('T4' || @p0, 'Widal', 'C' || @p0)", lab.Id)
        lab.AddResult("3", "T4")
        page.SignIn(lab)
        Assert.Equal({a, b}, page.Listed())
        ' hdnNSCode carries a procedure group code here and narrows the list to group B.
        page.Click("BTNsearchProcess", "hdnNSCode", lab.Code("B"))
        Assert.Equal({b}, page.Listed())
        ' A group code given at sign-in limits the list from the first load.
        page.SignIn(lab, "&PgCode=" & lab.Code("A"))
        Assert.Equal({a}, page.Listed())
    End Sub

    <Fact>
    Public Sub GroupWiseView_ListsOneRowAGroup_AndDeliversAllItsTests()
        Dim lab As New Lab(groupWise:="Y")
        Dim slno As String = lab.AddResult("1", "T1")
        lab.AddResult("1", "T2")
        lab.AddResult("1", "T3")
        page.SignIn(lab)
        ' Bill 1 is listed twice, once for group A's tests and once for group B's.
        Assert.Equal({slno, slno}, page.Listed())
        Assert.Contains("Blood Count, Haemoglobin", page.Html)
        ' Row returns the bill's first row, which is group A's, since rows sort by group code
        ' after bill.
        page.Click("BTNsaveAll", Tick(page.Row(slno), "MOTHER", Day(0) & " 09:00:00 AM"))
        Dim stored As String() = Lab.Read("SELECT array_agg(tsc_deliveredto ORDER BY bmc_cnt) AS t FROM testresult WHERE bmc_slno = @p0", slno)("t")
        ' Ticking group A's row delivers both of its tests, while T3 in group B stays undelivered.
        Assert.Equal({"MOTHER", "MOTHER", Nothing}, stored)
    End Sub

    <Fact>
    Public Sub ServiceNumberBox_FollowsTheLabParameter()
        page.SignIn(New Lab(serviceSearch:="N"))
        ' The service number box is left off the page when the lab parameter's flag is "N".
        Assert.DoesNotContain("$txtSeriveNo""", page.Html)
        page.SignIn(New Lab)
        Assert.Contains("$txtSeriveNo""", page.Html)
    End Sub

    <Fact>
    Public Sub List_LeavesOutOtherOutletsHospitalsUnprintedAndOutOfDateResults()
        Dim lab As New Lab, other As New Lab
        ' Seven days back is within the 7 back days the fixture stores, while the bill from eight
        ' days back is left out.
        Dim kept As String = lab.AddResult("1", "T1", daysAgo:=7)
        lab.AddResult("2", "T1", outlet:=lab.Code("L"))
        lab.AddResult("3", "T1", ho:=other.Ho)
        lab.AddResult("4", "T1", printed:="N")
        lab.AddResult("5", "T1", daysAgo:=8)
        ' The list keeps to the signed-in counter outlet and hospital and to printed results, so
        ' bills 2, 3 and 4 do not appear.
        page.SignIn(lab)
        Assert.Equal({kept}, page.Listed())
    End Sub
End Class
