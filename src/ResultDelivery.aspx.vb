' Lists lab results that are ready for delivery and results already delivered, lets the user
' record who received each result and when, and saves those deliveries in one batch. Page_Load
' resolves the lab outlet and group-wise view setting from session, sets a default date window,
' builds the procedure-group and nursing-station pickers, and loads the pending list. Search, tab
' and save postbacks rebuild the repeaters from hidden inputs that client script keeps filled, so
' those inputs (date range, filter text, selected codes, per-row delivery values) are the state
' shared between requests. Which repeater is visible decides whether a search or save works on
' pending or delivered rows. Inpatient, outpatient, urgent, VIP and VVIP counts go both to labels
' and, through injected jQuery, to client count boxes.
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Partial Public Class LabResult_ResultDelivery
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
    ''' <summary>
    ''' Shared helper used here for date parsing, logging and some script registration; a few
    ''' methods declare a local of the same name that hides this field.
    ''' </summary>
    Dim objGenFun As New GenFunction
    ''' <summary>
    ''' Business-layer instance reused by the list loads and the save; other calls create a fresh
    ''' LabResultBLL inline.
    ''' </summary>
    Dim _LabRBLL As New LabResultBLL
    ''' <summary>
    ''' Last table loaded or filtered in this request; every load assigns a new table, so nothing
    ''' carries over between postbacks.
    ''' </summary>
    Dim _dt As DataTable
    ''' <summary>
    ''' Group-wise view flag from the lab parameters; it is copied into hidGroupWiseView, and the
    ''' hidden field is what the data calls read.
    ''' </summary>
    Public GroupWiseView As String
    ''' <summary>
    ''' Lab outlet code used only to fetch lab parameters; page fields are rebuilt on every request,
    ''' which is why each handler resolves it again.
    ''' </summary>
    Dim LabOutlet As String = ""
#Region "Page Load"
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setup runs on the first request only; postbacks go straight to SetControlFocus and leave
        ' the work to their event handlers.
        If Not Page.IsPostBack Then
            Try
                ' A lab code already in session wins; otherwise the outlet is looked up from the
                ' session HoCode, and a missing HoCode makes ToString throw into the Catch below.
                If IsNothing(Session("LbCode")) Then
                    LabOutlet = (New LabResultBLL).GetLabOutLet(Session("HoCode").ToString.Trim).Trim
                Else
                    LabOutlet = Session("LbCode").ToString
                End If
                ' When no parameter object comes back, the group-wise flag stays empty and the
                ' service-number box keeps its markup visibility.
                Dim AllGrpNS = (New LabResultBLL).GetLabParameter(Session("HoCode"), LabOutlet)
                If Not IsNothing(AllGrpNS) Then
                    With AllGrpNS
                        GroupWiseView = .GroupwiseView
                        hidGroupWiseView.Value = GroupWiseView
                        ' Only the exact value "N" hides the service-number search box; any other
                        ' value, blank included, shows it.
                        If .EnableSrvceNosearch = "N" Then
                            txtSeriveNo.Visible = False
                        Else
                            txtSeriveNo.Visible = True
                        End If
                    End With
                End If
                ' The back-days parameter is negated so DateAdd moves backward: a parameter of 7
                ' becomes -7, so the window runs from seven days before today through today.
                Dim Back_Days As Integer
                Back_Days = _LabRBLL.GetLabBackdaysParameter(Session("HoCode"))
                Back_Days = Back_Days * -1
                ' Both dates are written as dd/MM/yyyy because every later load parses these
                ' hidden fields with that same pattern; another format would make ConvertToDate
                ' fail and the load throw.
                hdnFrmDate.Value = objGenFun.GetDateString(DateAdd(DateInterval.Day, Back_Days, Now.Date), "dd/MM/yyyy")
                hdnToDate.Value = objGenFun.GetDateString(Now.Date, "dd/MM/yyyy")
                ' Outlet and MH code are copied into hidden fields because the list loads read
                ' them from there rather than from session.
                hdnOutlet.Value = Session("OutletCode")
                hdnMHCode.Value = Session("HoCode")
                ' The procedure picker is built only while no group selection has been posted
                ' back; FillProcedures may seed the selection from session or, failing that,
                ' select every group.
                If Len(hdnNSCode.Value) = 0 Then
                    FillProcedures()
                End If
                ' Same rule for the nursing-station picker: it is built only when no station codes
                ' are held yet.
                If Len(hdnNSCodes.Value) = 0 Then
                    FillNursingStation()
                End If
                ' Filter text is cleared so the first load returns every category before the
                ' counters are computed.
                hdnFilterTxt.Value = ""
                ' LoadPrintedResults needs the hidden dates, outlet, MH code and group codes set
                ' above, so it has to run after them.
                LoadPrintedResults()
                ' Passing True wraps the call in a jQuery ready handler, so it runs once the DOM
                ' is built.
                Me.RunScript("updateDateTimeProperty();", True)
            Catch ex As Exception
                ' On any setup failure the error is logged, a warning is shown and the client is
                ' told to close the window, as the page can't work without these values.
                objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
                Me.RunScript("ShowError('Warning','Page load error');")
                Me.RunScript("closethewindow();")
            End Try
        End If
        ' Runs on every request, postbacks included, so focus follows the SearchSelection value
        ' each time.
        SetControlFocus()
    End Sub
    ''' <summary>
    ''' Registers a script block for the browser; the key is a seconds timestamp plus Rnd so several
    ''' scripts from one request get distinct keys, since ScriptManager skips a block whose type and
    ''' key are already registered.
    ''' </summary>
    Private Sub RunScript(Script As String, Optional addScriptTag As Boolean = False)
        If addScriptTag Then
            ' With addScriptTag True the script is wrapped in a document-ready handler; script
            ' tags are always added because the registration passes True.
            Script = "$(document).ready(function() {   " + Script + "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), System.DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub
    ''' <summary>
    ''' Loads pending results for the hidden date range with no search fields, binds rptResults, and
    ''' recomputes every counter shown on the page.
    ''' </summary>
    Public Sub LoadPrintedResults()
        Try
            _dt = New DataTable
            Dim FromDate As Date
            ' ConvertToDate returns False on bad text; the throw goes to the Catch, which shows a
            ' warning, and the Finally block still restores the client date controls.
            If Not objGenFun.ConvertToDate(hdnFrmDate.Value.Trim, FromDate, "dd/MM/yyyy") Then
                Throw New Exception("Invalid from date")
            End If
            Dim ToDate As Date
            If Not objGenFun.ConvertToDate(hdnToDate.Value.Trim, ToDate, "dd/MM/yyyy") Then
                Throw New Exception("Invalid to date")
            End If
            ' Counters start at zero so an empty result writes 0 to every label and box.
            Dim I, O, IC, VIPC, VVIPC As Integer
            I = 0 : O = 0 : IC = 0 : VIPC = 0 : VVIPC = 0
            ' Resolved again because LabOutlet set in Page_Load doesn't survive to a later
            ' postback that calls this method.
            If IsNothing(Session("LbCode")) Then
                LabOutlet = (New LabResultBLL).GetLabOutLet(Session("HoCode").ToString.Trim).Trim
            Else
                LabOutlet = Session("LbCode").ToString
            End If
            Dim AllGrpNS = (New LabResultBLL).GetLabParameter(Session("HoCode"), LabOutlet)
            If Not IsNothing(AllGrpNS) Then
                With AllGrpNS
                    GroupWiseView = .GroupwiseView
                    hidGroupWiseView.Value = GroupWiseView

                End With
            End If
            ' Bill, patient, procedure, service, sample and worklist search values are passed
            ' empty so the whole window is returned; "N" selects the not-delivered set.
            _dt = _LabRBLL.GetReadyToDeliverResults(hdnNSCode.Value.Trim, hdnOutlet.Value.Trim, hdnMHCode.Value.Trim, FromDate, ToDate, "", "", "", "", "", hdnFilterTxt.Value.Trim, "N", hidGroupWiseView.Value.Trim, "", "", "")
            ' An empty result binds an empty table so the repeater clears instead of keeping rows
            ' from ViewState.
            If _dt.Rows.Count > 0 Then
                rptResults.DataSource = _dt
                rptResults.DataBind()
                LBlresults.Text = _dt.Rows.Count
                I = _dt.Select("BMC_IPOP='I'").Count
                O = _dt.Select("BMC_IPOP='O'").Count
                ' Rows with TSC_URGENT equal to H are counted here and shown in the DivEmrgency
                ' box.
                IC = _dt.Select("TSC_URGENT='H'").Count
                VIPC = _dt.Select("TTC_PTTYPE='VIP'").Count
                VVIPC = _dt.Select("TTC_PTTYPE='VVIP'").Count

            Else
                rptResults.DataSource = New DataTable
                rptResults.DataBind()
                LBlresults.Text = 0
            End If
            LBLip.Text = I
            LBLop.Text = O
            LBLhp.Text = IC
            LBLvip.Text = VIPC
            LBLvvip.Text = VVIPC
            ' The same counts are pushed into the client count boxes, which are separate from the
            ' server labels.
            Me.RunScript("$('#DivOP').find('.Datacount').text('" + O.ToString + "');", True)
            Me.RunScript("$('#DivIP').find('.Datacount').text('" + I.ToString + "');", True)
            Me.RunScript("$('#DivEmrgency').find('.Datacount').text('" + IC.ToString + "');", True)
            Me.RunScript("$('#DivVip').find('.Datacount').text('" + VIPC.ToString + "');", True)
            Me.RunScript("$('#DivVvip').find('.Datacount').text('" + VVIPC.ToString + "');", True)
            ' Any reload resets the selection count, since no row is selected in a freshly bound
            ' list.
            LBLselectedCNT.Text = "0 Results Selected"
            ' Filter text is cleared after use so the next postback starts unfiltered unless the
            ' client sets it again.
            hdnFilterTxt.Value = ""
        Catch ex As Exception
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Me.RunScript("ShowError('Warning','Unable to load printed results');")
        Finally
            ' In Finally so the client date picker is restored even after a failed load;
            ' JavaScriptStringEncode keeps the date text valid inside the quoted script arguments.
            Me.RunScript("overwriteDivSampleColSelection('" & System.Web.HttpUtility.JavaScriptStringEncode(hdnFrmDate.Value.Trim) & "', '" & System.Web.HttpUtility.JavaScriptStringEncode(hdnToDate.Value.Trim) & "');", True)
            ' Hides the client loading message whether or not the load succeeded.
            Me.RunScript(" $('#divLoadStatus').html('Refresh Complete.');$('#divLoadStatus').fadeOut('slow');", True)
            Me.RunScript("updateDateTimeProperty();", True)
        End Try
    End Sub
    ''' <summary>
    ''' Moves focus to the search box named by the SearchSelection request value, defaulting to the
    ''' bill number box.
    ''' </summary>
    Private Sub SetControlFocus()
        Try
            ' Contains here is a substring test on this text, so values such as "SR" or "W" pass
            ' it but match no Case below, and no box gets focus.
            Dim CN As String = "BW,PW,PN,SW,WW,SR"
            If Not IsNothing(Request("SearchSelection")) Then
                If CN.Contains(Request("SearchSelection")) Then
                    Select Case Request("SearchSelection")
                        Case "BW"
                            txtBillNo.Focus()
                        Case "PW"
                            txtPatientNo.Focus()
                        Case "PN"
                            txtPatientName.Focus()
                        Case "SW"
                            txtSampleNo.Focus()
                        Case "WW"
                            txtWorkListNo.Focus()
                    End Select
                Else
                    ' Unknown selections and a missing request value both fall back to the bill
                    ' number box.
                    txtBillNo.Focus()
                End If
            Else
                txtBillNo.Focus()
            End If


        Catch ex As Exception
            ' A fresh helper is created for logging; a focus failure is only logged and doesn't
            ' stop the page.
            Dim objGenFun As New GenFunction
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Runs a search on whichever list is visible, using every search field, then filters by
    ''' patient type and nursing station in memory, renumbers rows and refreshes the counters.
    ''' </summary>
    Protected Sub BTNsearchProcess_Click(sender As Object, e As EventArgs) Handles BTNsearchProcess.Click
        Try
            Dim _SliceCondition_ipop As String
            ' Search boxes are refilled first so they show the searched values even when the
            ' method exits early on a bad date range.
            reFill()
            _dt = New DataTable
            Dim FromDate As Date
            If Not objGenFun.ConvertToDate(hdnFrmDate.Value.Trim, FromDate, "dd/MM/yyyy") Then
                Throw New Exception("Invalid from date")
            End If
            Dim ToDate As Date
            If Not objGenFun.ConvertToDate(hdnToDate.Value.Trim, ToDate, "dd/MM/yyyy") Then
                Throw New Exception("Invalid to date")
            End If
            ' A From date later than the To date shows a warning and stops before any data call;
            ' equal dates are allowed.
            If Date.Compare(FromDate, ToDate) > 0 Then
                objGenFun.RunScript(Me, "ShowError('Warning','From date should not be greater than To date')", True)
                Exit Sub
            End If

            Dim I, O, IC, VIPC, VVIPC, _totallabresults As Integer
            I = 0 : O = 0 : IC = 0 : VIPC = 0 : VVIPC = 0 : _totallabresults = 0 : _SliceCondition_ipop = ""
            ' Patient type "A" is turned into I','O so that, spliced into IN ('…'), it reads IN
            ' ('I','O'); any other value, for example "O", gives IN ('O').
            _SliceCondition_ipop = cmbptype.Value
            If _SliceCondition_ipop = "A" Then
                _SliceCondition_ipop = "I','O"
            End If
            If IsNothing(Session("LbCode")) Then
                LabOutlet = (New LabResultBLL).GetLabOutLet(Session("HoCode").ToString.Trim).Trim
            Else
                LabOutlet = Session("LbCode").ToString
            End If
            Dim AllGrpNS = (New LabResultBLL).GetLabParameter(Session("HoCode"), LabOutlet)
            If Not IsNothing(AllGrpNS) Then
                With AllGrpNS
                    GroupWiseView = .GroupwiseView
                    hidGroupWiseView.Value = GroupWiseView

                End With
            End If
            ' The visible repeater picks the data source: pending results when rptResults shows,
            ' delivered results otherwise.
            If rptResults.Visible = True Then
                ' A quoted group list such as 'P1','P2' is reduced to P1,P2, the comma form
                ' FillProcedures writes, before it is sent to the data call.
                If hdnNSCode.Value.Contains("'") Then
                    hdnNSCode.Value = hdnNSCode.Value.Replace("','", ",").Replace("'", "").Trim
                End If
                ' Sample and worklist numbers are read straight from their text boxes, while the
                ' other search values come from hidden fields set by client script.
                _dt = _LabRBLL.GetReadyToDeliverResults(hdnNSCode.Value.Trim, hdnOutlet.Value.Trim, hdnMHCode.Value.Trim, FromDate, ToDate, hdnBillNo.Value.Trim, hdnPatientNo.Value.Trim, hdnPatientName.Value.Trim, hdnMainProcedure.Value.Trim, hdnSubProcedure.Value.Trim, hdnFilterTxt.Value.Trim, "N", hidGroupWiseView.Value.Trim, hdnSeriveNo.Value.Trim, txtSampleNo.Value, txtWorkListNo.Value)
                If _dt.Rows.Count > 0 Then
                    ' The nursing-station filter applies only when station codes are held and
                    ' hdnWhetherAllNS has any text; otherwise only the patient-type filter is
                    ' applied.
                    If hdnNSCodes.Value.Trim.Length > 0 Then
                        If hdnWhetherAllNS.Value.Length > 0 Then
                            ' With patient type "O" the station filter is skipped and rows are
                            ' filtered by patient type alone.
                            If _SliceCondition_ipop <> "O" Then
                                ' hdnNSCodes is placed unchanged inside IN (…), so its text must
                                ' already be a list that DataTable expression syntax accepts, such
                                ' as quoted codes separated by commas.
                                If _dt.Select("[NS_CODE] in (" & hdnNSCodes.Value.Trim & ") AND [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").Count > 0 Then
                                    ' The Count check above guards this call, because
                                    ' CopyToDataTable throws on an empty row set.
                                    _dt = _dt.Select("[NS_CODE] in (" & hdnNSCodes.Value.Trim & ") AND [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").CopyToDataTable
                                    ' The copied SlNo column is unlocked and widened so it can be
                                    ' overwritten with new serial numbers after filtering.
                                    _dt.Columns("SlNo").ReadOnly = False
                                    _dt.Columns("SlNo").MaxLength = 5000
                                    ' Serial numbers are rebuilt from 1 in the filtered order: if
                                    ' rows 2, 5 and 9 of the source survive, they become 1, 2 and
                                    ' 3.
                                    For RowIdx As Integer = 0 To _dt.Rows.Count - 1
                                        _dt.Rows(RowIdx)("SlNo") = (RowIdx + 1).ToString
                                    Next
                                    rptResults.DataSource = _dt
                                    rptResults.DataBind()
                                Else
                                    ' A filter that keeps nothing binds an empty table so the
                                    ' repeater shows no stale rows.
                                    rptResults.DataSource = New DataTable
                                    rptResults.DataBind()
                                End If
                            Else
                                If _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").Count > 0 Then
                                    _dt = _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").CopyToDataTable
                                    _dt.Columns("SlNo").ReadOnly = False
                                    _dt.Columns("SlNo").MaxLength = 5000
                                    For RowIdx As Integer = 0 To _dt.Rows.Count - 1
                                        _dt.Rows(RowIdx)("SlNo") = (RowIdx + 1).ToString
                                    Next
                                    rptResults.DataSource = _dt
                                    rptResults.DataBind()
                                Else
                                    rptResults.DataSource = New DataTable
                                    rptResults.DataBind()
                                End If
                            End If
                        Else
                            If _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").Count > 0 Then
                                _dt = _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").CopyToDataTable
                                _dt.Columns("SlNo").ReadOnly = False
                                _dt.Columns("SlNo").MaxLength = 5000
                                For RowIdx As Integer = 0 To _dt.Rows.Count - 1
                                    _dt.Rows(RowIdx)("SlNo") = (RowIdx + 1).ToString
                                Next
                                rptResults.DataSource = _dt
                                rptResults.DataBind()
                            Else
                                rptResults.DataSource = New DataTable
                                rptResults.DataBind()
                            End If
                        End If
                    Else
                        If _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").Count > 0 Then
                            _dt = _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").CopyToDataTable
                            _dt.Columns("SlNo").ReadOnly = False
                            _dt.Columns("SlNo").MaxLength = 5000
                            For RowIdx As Integer = 0 To _dt.Rows.Count - 1
                                _dt.Rows(RowIdx)("SlNo") = (RowIdx + 1).ToString
                            Next
                            rptResults.DataSource = _dt
                            rptResults.DataBind()
                        Else
                            rptResults.DataSource = New DataTable
                            rptResults.DataBind()
                        End If
                    End If
                    ' The total and the category counts are taken from the table just bound, so
                    ' they match what the filter left in view.
                    _totallabresults = _dt.Rows.Count
                    I = _dt.Select("BMC_IPOP='I'").Count
                    O = _dt.Select("BMC_IPOP='O'").Count
                    IC = _dt.Select("TSC_URGENT='H'").Count
                    VIPC = _dt.Select("TTC_PTTYPE='VIP'").Count
                    VVIPC = _dt.Select("TTC_PTTYPE='VVIP'").Count
                Else
                    ' No rows from the data call: the repeater is cleared and every counter stays
                    ' at zero.
                    rptResults.DataSource = New DataTable
                    rptResults.DataBind()
                End If
            Else
                ' Same normalising of the group list as on the pending branch, before the
                ' delivered-results call.
                If hdnNSCode.Value.Contains("'") Then
                    hdnNSCode.Value = hdnNSCode.Value.Replace("','", ",").Replace("'", "").Trim
                End If
                ' Delivered results take the same search arguments with flag "Y"; the filtering
                ' and renumbering below mirror the pending branch but bind rptDelivered.
                _dt = _LabRBLL.GetDeliverdResults(hdnNSCode.Value.Trim, hdnOutlet.Value.Trim, hdnMHCode.Value.Trim, FromDate, ToDate, hdnBillNo.Value.Trim, hdnPatientNo.Value.Trim, hdnPatientName.Value.Trim, hdnMainProcedure.Value.Trim, hdnSubProcedure.Value.Trim, hdnFilterTxt.Value.Trim, "Y", hidGroupWiseView.Value.Trim, hdnSeriveNo.Value.Trim, txtSampleNo.Value, txtWorkListNo.Value)
                If _dt.Rows.Count > 0 Then
                    If hdnNSCodes.Value.Trim.Length > 0 Then
                        If hdnWhetherAllNS.Value.Length > 0 Then
                            If _SliceCondition_ipop <> "O" Then
                                If _dt.Select("[NS_CODE] in (" & hdnNSCodes.Value.Trim & ") AND [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").Count > 0 Then
                                    _dt = _dt.Select("[NS_CODE] in (" & hdnNSCodes.Value.Trim & ") AND [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").CopyToDataTable
                                    _dt.Columns("SlNo").ReadOnly = False
                                    _dt.Columns("SlNo").MaxLength = 5000
                                    For RowIdx As Integer = 0 To _dt.Rows.Count - 1
                                        _dt.Rows(RowIdx)("SlNo") = (RowIdx + 1).ToString
                                    Next
                                    rptDelivered.DataSource = _dt
                                    rptDelivered.DataBind()
                                Else
                                    rptDelivered.DataSource = New DataTable
                                    rptDelivered.DataBind()
                                End If
                            Else
                                If _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").Count > 0 Then
                                    _dt = _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").CopyToDataTable
                                    _dt.Columns("SlNo").ReadOnly = False
                                    _dt.Columns("SlNo").MaxLength = 5000
                                    For RowIdx As Integer = 0 To _dt.Rows.Count - 1
                                        _dt.Rows(RowIdx)("SlNo") = (RowIdx + 1).ToString
                                    Next
                                    rptDelivered.DataSource = _dt
                                    rptDelivered.DataBind()
                                Else
                                    rptDelivered.DataSource = New DataTable
                                    rptDelivered.DataBind()
                                End If
                            End If

                        Else
                            If _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").Count > 0 Then
                                _dt = _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").CopyToDataTable
                                _dt.Columns("SlNo").ReadOnly = False
                                _dt.Columns("SlNo").MaxLength = 5000
                                For RowIdx As Integer = 0 To _dt.Rows.Count - 1
                                    _dt.Rows(RowIdx)("SlNo") = (RowIdx + 1).ToString
                                Next
                                rptDelivered.DataSource = _dt
                                rptDelivered.DataBind()
                            Else
                                rptDelivered.DataSource = New DataTable
                                rptDelivered.DataBind()
                            End If
                        End If

                    Else
                        If _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").Count > 0 Then
                            _dt = _dt.Select(" [BMC_IPOP] IN ('" + _SliceCondition_ipop + "') ").CopyToDataTable
                            _dt.Columns("SlNo").ReadOnly = False
                            _dt.Columns("SlNo").MaxLength = 5000
                            For RowIdx As Integer = 0 To _dt.Rows.Count - 1
                                _dt.Rows(RowIdx)("SlNo") = (RowIdx + 1).ToString
                            Next
                            rptDelivered.DataSource = _dt
                            rptDelivered.DataBind()
                        Else
                            rptDelivered.DataSource = New DataTable
                            rptDelivered.DataBind()
                        End If
                    End If


                    _totallabresults = _dt.Rows.Count
                    I = _dt.Select("BMC_IPOP='I'").Count
                    O = _dt.Select("BMC_IPOP='O'").Count
                    IC = _dt.Select("TSC_URGENT='H'").Count
                    VIPC = _dt.Select("TTC_PTTYPE='VIP'").Count
                    VVIPC = _dt.Select("TTC_PTTYPE='VVIP'").Count
                Else
                    rptDelivered.DataSource = New DataTable
                    rptDelivered.DataBind()
                End If
            End If
            ' Counters are rewritten only for an unfiltered search; with filter text set, the
            ' labels keep the values from the earlier render, so choosing one category doesn't
            ' shrink the other totals.
            If Len(hdnFilterTxt.Value.Trim) <= 0 Then
                LBlresults.Text = _totallabresults
                LBLselectedCNT.Text = "0 Results Selected"
                LBLip.Text = I
                LBLop.Text = O
                LBLhp.Text = IC
                LBLvip.Text = VIPC
                LBLvvip.Text = VVIPC
                Me.RunScript("$('#DivOP').find('.Datacount').text('" + O.ToString + "');", True)
                Me.RunScript("$('#DivIP').find('.Datacount').text('" + I.ToString + "');", True)
                Me.RunScript("$('#DivEmrgency').find('.Datacount').text('" + IC.ToString + "');", True)
                Me.RunScript("$('#DivVip').find('.Datacount').text('" + VIPC.ToString + "');", True)
                Me.RunScript("$('#DivVvip').find('.Datacount').text('" + VVIPC.ToString + "');", True)
                ' The total box and the block after it are highlighted orange to mark the
                ' unfiltered view as active.
                Me.RunScript("$('span[id*=LBlresults]').parent().css('background-color', 'orange');")
                Me.RunScript("$('span[id*=LBlresults]').parent().next('div').css('background-color', 'orange');")
            Else
                ' With a filter, the client boxes are reset from the preserved label text instead
                ' of the filtered counts.
                Me.RunScript("$('#DivOP').find('.Datacount').text('" + LBLop.Text.Trim + "');", True)
                Me.RunScript("$('#DivIP').find('.Datacount').text('" + LBLip.Text.Trim + "');", True)
                Me.RunScript("$('#DivEmrgency').find('.Datacount').text('" + LBLhp.Text.Trim + "');", True)
                Me.RunScript("$('#DivVip').find('.Datacount').text('" + LBLvip.Text.Trim + "');", True)
                Me.RunScript("$('#DivVvip').find('.Datacount').text('" + LBLvvip.Text.Trim + "');", True)
                ' Filter keys ip, op, hp, vip and vvip highlight their own counter box; any other
                ' text highlights none.
                Select Case hdnFilterTxt.Value.Trim
                    Case "ip"
                        Me.RunScript("$('span[id*=LBLip]').parent().css('background-color', 'orange');")
                        Me.RunScript("$('span[id*=LBLip]').parent().next('div').css('background-color', 'orange');")
                    Case "op"
                        Me.RunScript("$('span[id*=LBLop]').parent().css('background-color', 'orange');")
                        Me.RunScript("$('span[id*=LBLop]').parent().next('div').css('background-color', 'orange');")
                    Case "hp"
                        Me.RunScript("$('span[id*=LBLhp]').parent().css('background-color', 'orange');")
                        Me.RunScript("$('span[id*=LBLhp]').parent().next('div').css('background-color', 'orange');")
                    Case "vip"
                        Me.RunScript("$('span[id*=LBLvip]').parent().css('background-color', 'orange');")
                        Me.RunScript("$('span[id*=LBLvip]').parent().next('div').css('background-color', 'orange');")
                    Case "vvip"
                        Me.RunScript("$('span[id*=LBLvvip]').parent().css('background-color', 'orange');")
                        Me.RunScript("$('span[id*=LBLvvip]').parent().next('div').css('background-color', 'orange');")
                End Select
            End If

            ' The station picker is rebuilt after every search so its checkboxes reflect the codes
            ' now held in hdnNSCodes.
            FillNursingStation()
            ' Client paging is set up again because the repeater markup was replaced.
            Me.RunScript("SetPagination();")
        Catch ex As Exception
            ' Any failure, bad dates included, is logged and shown as one generic warning; the
            ' repeaters keep whatever was bound before the exception.
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Me.RunScript("ShowError('Warning','Unable to load printed results');")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the search values held in hidden fields back into the visible boxes and restores the
    ''' client date selection, so a postback doesn't blank what the user typed.
    ''' </summary>
    Public Sub reFill()
        Me.RunScript("overwriteDivSampleColSelection('" & System.Web.HttpUtility.JavaScriptStringEncode(hdnFrmDate.Value.Trim) & "', '" & System.Web.HttpUtility.JavaScriptStringEncode(hdnToDate.Value.Trim) & "');", True)
        txtBillNo.Value = hdnBillNo.Value.Trim
        txtPatientNo.Value = hdnPatientNo.Value.Trim
        txtPatientName.Value = hdnPatientName.Value.Trim
        txtMainProcedure.Value = hdnMainProcedure.Value.Trim
        txtSubProcedure.Value = hdnSubProcedure.Value.Trim
        txtSeriveNo.Value = hdnSeriveNo.Value.Trim
    End Sub
    ''' <summary>
    ''' Collects delivery details from the visible repeater, checks them, and sends every qualifying
    ''' row to UpdateResultDeliveryStatus in a single call.
    ''' </summary>
    Protected Sub BTNsaveAll_Click(sender As Object, e As EventArgs) Handles BTNsaveAll.Click
        Try
            reFill()
            ' Per-row inputs are restored before checking so that, if validation fails, the user
            ' sees the values they entered.
            RepeaterReFill()
            ' Any text in hdnRsltErr, set on the client, blocks the save with the "Delivered To"
            ' message.
            If hdnRsltErr.Value.Trim.Length > 0 Then
                CallErrorStage("Delivered To cannot be blank")
                Exit Sub
            End If
            If IsNothing(Session("LbCode")) Then
                LabOutlet = (New LabResultBLL).GetLabOutLet(Session("HoCode").ToString.Trim).Trim
            Else
                LabOutlet = Session("LbCode").ToString
            End If
            Dim AllGrpNS = (New LabResultBLL).GetLabParameter(Session("HoCode"), LabOutlet)
            If Not IsNothing(AllGrpNS) Then
                With AllGrpNS
                    GroupWiseView = .GroupwiseView
                    hidGroupWiseView.Value = GroupWiseView
                End With
            End If
            ' "N" marks a save from the pending list and "Y" one from the delivered list, matching
            ' the flags the two list loads pass.
            Dim StdyType As Char
            StdyType = Nothing
            Dim objGenFun As New GenFunction, Indx As Integer
            ' en-GB formatting parses the hidden delivered time day-first, so a value such as
            ' 03/04 means the 3rd day of the 4th month.
            Dim provider As IFormatProvider = CultureInfo.CreateSpecificCulture("en-GB").DateTimeFormat
            Dim _resultItemlist As New List(Of ResultDelivery), resultitem As ResultDelivery
            Dim _ReadyToDelRslt As New ReadyToDeliverResults
            If rptResults.Visible = True Then
                StdyType = "N"
                With rptResults
                    For Indx = 0 To (.Items.Count - 1)
                        ' A row with a recipient but no visible time stops the whole save: the
                        ' row's inputs are enabled, the time box gets focus, and no row is saved.
                        If Len(CType(.Items(Indx).FindControl("hdnDeliveredTo"), HtmlInputHidden).Value) > 0 AndAlso Len(CType(.Items(Indx).FindControl("txtDeliveredTime"), HtmlInputText).Value) <= 0 Then
                            CallErrorStage("Delivered Time cannot be blank")
                            CType(.Items(Indx).FindControl("txtDeliveredTime"), HtmlInputText).Attributes.Remove("disabled")
                            CType(.Items(Indx).FindControl("txtDeliveredTo"), HtmlInputText).Attributes.Remove("disabled")
                            CType(.Items(Indx).FindControl("txtDeliveredTime"), HtmlInputText).Focus()
                            Exit Sub
                        ElseIf Len(CType(.Items(Indx).FindControl("hdnDeliveredTo"), HtmlInputHidden).Value) > 0 AndAlso Len(CType(.Items(Indx).FindControl("txtDeliveredTime"), HtmlInputText).Value) > 0 Then
                            resultitem = New ResultDelivery
                            resultitem.BMCSlno = CType(.Items(Indx).FindControl("hidBMCSlno"), HtmlInputHidden).Value.Trim
                            resultitem.BMCcnt = CType(.Items(Indx).FindControl("hdnBMCcnt"), HtmlInputHidden).Value.Trim
                            resultitem.PGcode = CType(.Items(Indx).FindControl("hdnPGcode"), HtmlInputHidden).Value.Trim
                            resultitem.PDcode = CType(.Items(Indx).FindControl("hidPDCode"), HtmlInputHidden).Value.Trim
                            resultitem.PDcodeSub = CType(.Items(Indx).FindControl("hdnPDSubcode"), HtmlInputHidden).Value.Trim
                            resultitem.DeliveredBy = CType(.Items(Indx).FindControl("hdnDeleiveredUser"), HtmlInputHidden).Value.Trim
                            resultitem.DeliveredTo = CType(.Items(Indx).FindControl("hdnDeliveredTo"), HtmlInputHidden).Value.Trim
                            Dim dt As Date = Nothing
                            ' The time comes from the hidden field, not the visible box checked
                            ' above; text that Convert.ToDateTime can't parse throws into the
                            ' Catch and nothing is saved.
                            dt = Convert.ToDateTime(CType(.Items(Indx).FindControl("hdnDeliveredTime"), HtmlInputHidden).Value.Trim, provider)
                            resultitem.DeliveredTime = dt
                            ' Every item gets transmode "I" and type "LAB" whichever list it comes
                            ' from.
                            resultitem.TSCtransmode = "I"
                            resultitem.TSCtype = "LAB"
                            _resultItemlist.Add(resultitem)
                        End If
                    Next
                    _ReadyToDelRslt.ListItems = _resultItemlist
                End With
            Else
                StdyType = "Y"
                With rptDelivered
                    For Indx = 0 To (.Items.Count - 1)
                        ' On the delivered list only checked rows are saved, and the current
                        ' session user becomes DeliveredBy instead of a per-row value.
                        If CType(.Items(Indx).FindControl("chkWhetherSelectedDeliverd"), HtmlInputCheckBox).Checked = True Then
                            resultitem = New ResultDelivery
                            resultitem.BMCSlno = CType(.Items(Indx).FindControl("hidBMCSlno"), HtmlInputHidden).Value.Trim
                            resultitem.BMCcnt = CType(.Items(Indx).FindControl("hdnBMCcnt"), HtmlInputHidden).Value.Trim
                            resultitem.PDcode = CType(.Items(Indx).FindControl("hdnPDcode"), HtmlInputHidden).Value.Trim
                            resultitem.PDcodeSub = CType(.Items(Indx).FindControl("hdnPDSubcode"), HtmlInputHidden).Value.Trim
                            resultitem.DeliveredBy = Session("UserCode")
                            resultitem.DeliveredTo = CType(.Items(Indx).FindControl("txtDeliveredTo"), HtmlInputText).Value.Trim
                            Dim dt As Date = Nothing
                            Dim ChTime = CType(.Items(Indx).FindControl("txtDeliveredTime"), HtmlInputText).Value.Trim
                            ' The time must match dd/MM/yyyy hh:mm:ss tt (12-hour with AM/PM); one
                            ' bad row aborts the save before any update call.
                            If Not objGenFun.ConvertToDate(ChTime, dt, "dd/MM/yyyy hh:mm:ss tt") Then
                                objGenFun.RunScript(Me, "ShowError('Error','Invalid delivery date ');", True)
                                Exit Sub
                            End If
                            resultitem.DeliveredTime = dt
                            resultitem.TSCtransmode = "I"
                            resultitem.TSCtype = "LAB"
                            _resultItemlist.Add(resultitem)
                        End If
                    Next
                    _ReadyToDelRslt.ListItems = _resultItemlist
                End With
                ' The delivered list needs at least one checked row; focus goes to the first
                ' checkbox through its generated client id.
                If _ReadyToDelRslt.ListItems.Count <= 0 Then
                    CallErrorStage("Must select any result")
                    Me.RunScript("$('#DoctorContentPlaceHolder_rptDelivered_chkWhetherSelectedDeliverd_0').focus();", True)
                    Exit Sub
                End If
            End If
            ' Covers the pending list, where no row with both recipient and time was found.
            If _ReadyToDelRslt.ListItems.Count <= 0 Then
                CallErrorStage("No item selected")
                Exit Sub
            End If
            ' All items go in one call, with the list flag and group-wise view; only its True or
            ' False result decides the message.
            Dim status As Boolean = _LabRBLL.UpdateResultDeliveryStatus(_ReadyToDelRslt, StdyType, hidGroupWiseView.Value.Trim)
            If status = True Then
                Me.RunScript("ShowSuccess();")
                ' On success the client is told to show confirmation and run GetInfo, presumably
                ' to reload; the server doesn't rebind here.
                Me.RunScript("GetInfo();")
            Else
                CallErrorStage("Unable to update result delivered status")
            End If
        Catch ex As Exception
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            ' A failure logs the exception and goes through CallErrorStage so row inputs and
            ' paging are restored with the message.
            CallErrorStage("Unable to update result delivered status")
        End Try
    End Sub
    ''' <summary>
    ''' Restores per-row delivery inputs from their hidden fields after a postback and recounts the
    ''' selected rows; callers run it before validating or showing an error.
    ''' </summary>
    Public Sub RepeaterReFill()
        Dim IsLocated As Boolean = False
        Dim HighIndx As Integer = 0
        Dim _allselected As Integer = 0
        If rptResults.Visible = True Then
            With rptResults
                For i As Integer = 0 To (.Items.Count - 1)
                    ' On the pending list a row counts as selected when its hidden delivered time
                    ' has text; the time is copied to the visible box and enabled.
                    If Len(CType(.Items(i).FindControl("hdnDeliveredTime"), HtmlInputHidden).Value) > 0 Then
                        CType(.Items(i).FindControl("txtDeliveredTime"), HtmlInputText).Value = CType(.Items(i).FindControl("hdnDeliveredTime"), HtmlInputHidden).Value
                        CType(.Items(i).FindControl("txtDeliveredTime"), HtmlInputText).Attributes.Remove("disabled")
                        If Len(CType(.Items(i).FindControl("hdnDeliveredTo"), HtmlInputHidden).Value) > 0 Then
                            CType(.Items(i).FindControl("txtDeliveredTo"), HtmlInputText).Value = CType(.Items(i).FindControl("hdnDeliveredTo"), HtmlInputHidden).Value
                        Else
                            ' HighIndx remembers the first selected row still missing a recipient
                            ' so focus can go there; if every selected row has one, it stays 0.
                            If IsLocated = False Then
                                HighIndx = i
                                IsLocated = True
                            End If
                        End If
                        CType(.Items(i).FindControl("txtDeliveredTo"), HtmlInputText).Attributes.Remove("disabled")
                        ' Selected rows are ticked again because the checkbox state was set on the
                        ' client.
                        CType(.Items(i).FindControl("chkWhetherSelected"), HtmlInputCheckBox).Checked = True
                        _allselected = _allselected + 1
                    End If
                Next
                LBLselectedCNT.Text = _allselected.ToString & " Results Selected"
                If _allselected > 0 Then
                    ' Focus lands on the recipient box of the remembered row, or row 0 when none
                    ' was remembered.
                    CType(.Items(HighIndx).FindControl("txtDeliveredTo"), HtmlInputText).Focus()
                End If
            End With
        Else
            With rptDelivered
                For i As Integer = 0 To (.Items.Count - 1)
                    ' On the delivered list only rows both ticked and carrying a hidden time are
                    ' counted; no inputs are restored.
                    If CType(.Items(i).FindControl("chkWhetherSelectedDeliverd"), HtmlInputCheckBox).Checked = True And Len(CType(.Items(i).FindControl("hdnDeliveredTime"), HtmlInputHidden).Value) > 0 Then
                        _allselected = _allselected + 1
                    End If
                Next
                LBLselectedCNT.Text = _allselected.ToString & " Results Selected"
                If _allselected > 0 Then
                    ' HighIndx is never changed in this branch, so focus always goes to the first
                    ' row's recipient box.
                    CType(.Items(HighIndx).FindControl("txtDeliveredTo"), HtmlInputText).Focus()
                End If
            End With
        End If

    End Sub
    ''' <summary>
    ''' Shows a warning, then restores the search boxes, row inputs and paging so the page stays as
    ''' the user left it; the message sits inside a single-quoted script string, so callers pass
    ''' fixed text without apostrophes.
    ''' </summary>
    Public Sub CallErrorStage(ErrMsg As String)
        Me.RunScript("ShowError('Warning','" & ErrMsg & "');")
        reFill()
        RepeaterReFill()
        Me.RunScript("SetPagination();")
    End Sub
    ''' <summary>
    ''' Builds the procedure-group picker as HTML and rewrites hdnNSCode to the codes that are both
    ''' listed and selected.
    ''' </summary>
    Public Sub FillProcedures(Optional CalFrm As Char = "N"c)
        Dim dt As New DataTable
        Dim ActiveProcid As String = ""
        Dim Active As String = ""
        Dim ChkVal As String = ""
        Dim Str As String = ""
        Dim AllSelRowCount As String = ""
        dt.Clear()
        Dim iCount As Int32 = 0
        Dim PcgrpCode As String = ""
        Dim objresult As New LabResultBLL
        Try
            ' Groups are fetched for the Module request value and the session user.
            dt = objresult.GetProcedureGroups(Request("Module"), Session("UserCode"))
            ' A group code held in session replaces any posted selection before the list is built.
            If Not IsNothing(Session("PgCode")) Then
                hdnNSCode.Value = Session("PgCode")
            End If
            If dt.Rows.Count > 0 Then
                Str = "<ul style='padding:0px;margin-top:0px;min-width:230px !important'>" & "<span style='line-height: 18px;margin-left:0px;width:100%;box-sizing:border-box;margin-top: 0px;' class='DocSelTitle'>" + "<input type='checkbox' id='ChkAll' runat='server' style='float: left;margin-right: 19px;left:6px;top:2px'/>" + "Change Procedure Groups" + "</span> " & "<img id='imgNurseClose' src='../Img/whiteclose.png' title='Close' class='BoxClose' style='background: rgb(100, 93, 93);opacity: unset;width: 14px;background: rgb(211, 71, 27);top:6px; height: 14px;padding:3px;margin-right: 0px;margin-top:18px;'>"
                Str = Str & "<div style='width:100%;box-sizing:border-box;max-height:265px;margin-bottom:5px;overflow-y:auto'>"
                ' Rows are walked in PGC_DESC order, so checkbox numbers follow the description
                ' sort.
                For Each dr As DataRow In dt.Select("", "PGC_DESC")
                    ' With no selection held, every group is marked active and checked, so the
                    ' first load covers all groups.
                    If hdnNSCode.Value <> "" Then

                        ' SplitCodes turns the held selection into a collection so each group code
                        ' can be tested for membership.
                        If LabResultBLL.SplitCodes(hdnNSCode.Value).Contains(dr("PG_CODE").ToString) Then
                            Active = " class='Active' "
                            ChkVal = " checked='checked' "
                            ' Selected codes build up with a trailing comma: picking P1 and P2
                            ' gives P1,P2, .
                            PcgrpCode = PcgrpCode & dr("PG_CODE") & ","
                        Else
                            Active = ""
                            ChkVal = ""
                        End If
                    Else
                        Active = " class='Active' "
                        ChkVal = " checked='checked' "
                        PcgrpCode = PcgrpCode & dr("PG_CODE") & ","
                    End If

                    iCount = iCount + 1
                    ' Each item carries its code in data-Nscode for client script; checkbox ids
                    ' run chkProcedure1, chkProcedure2 and so on, and descriptions are shown in
                    ' proper case.
                    Str = Str & "<li" & " data-Nscode=" & dr("PG_CODE") & "><a style='width:100% !important;box-sizing:border-box;height:30px;' href='#' " + Active + "><input type='checkbox' " + ChkVal + " id=chkProcedure" + iCount.ToString + " style='float: left;margin-right: 19px;top: 3px;'/>" & Trim(StrConv(Trim(dr("PGC_DESC")), VbStrConv.ProperCase)) & "</a></li>"
                Next
                ' Replaces the held selection, so codes no longer in the group list drop out.
                hdnNSCode.Value = PcgrpCode
                Str = Str & "</ul>"
                Str = Str & "<div style='width:100%;box-sizing:border-box;text-align:center;background-color: #f1f1f1;'>"
                Str = Str & "<input type='button' class='NewButton' id='btnNurseOk' value='OK' runat='server' style='width: 55px;margin-left: 0px !important;margin-top: 5px;margin-bottom: 5px;'/>"
                Str = Str & "<input type='button' class='NewButton' id='btnNurseClose' value='Cancel' runat='server' style='width: 55px;margin-left: 4px' />"
                Str = Str & "</div>"
                divNursStationSel.InnerHtml = Str
            Else
                ' With no groups, the picker is emptied and hidden on the client.
                divNursStationSel.InnerHtml = ""
                Me.RunScript("$('#divNursStationSel').hide();", True)
            End If

        Catch ex As Exception
            ' Errors are only logged; the picker keeps whatever markup it had.
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")

        End Try
    End Sub
    ''' <summary>
    ''' Builds the nursing-station picker from the stations for the session HoCode, checking
    ''' stations found in hdnNSCodes; unlike FillProcedures it leaves the held codes unchanged.
    ''' </summary>
    Public Sub FillNursingStation()
        Dim objGenFun As New GenFunction
        Dim dt As New DataTable
        Dim ActiveProcid As String = ""
        Dim Active As String = ""
        Dim ChkVal As String = ""
        Dim Str As String = ""
        Dim AllSelRowCount As String = ""
        dt.Clear()
        Dim iCount As Int32 = 0
        Dim WrkStnCode As String = ""
        Dim objresult As New LabResultBLL
        ' There is no Try here, so a failure reaches the caller's handler, as in Page_Load and the
        ' search.
        dt = (New LabResultBLL).GetNursingStationList("", Session("HoCode").ToString)
        AllSelRowCount = hdnNSCodes.Value
        If dt.Rows.Count > 0 Then
            Str = "<ul style='padding:0px;margin-top:0px;min-width:230px !important'>" & "<span style='line-height: 18px;margin-left:0px;width:100%;box-sizing:border-box;margin-top: 0px;' class='DocSelTitle'>" + "<input type='checkbox' id='ChkAlls' runat='server' style='float: left;margin-right: 19px;left:6px;top:2px'/>" + "Change Nursing Station" + "</span> " & "<img id='imgNurseCloses' src='../Img/whiteclose.png' title='Close' class='BoxClose' style='background: rgb(100, 93, 93);opacity: unset;width: 14px;background: rgb(211, 71, 27);top:6px; height: 14px;padding:3px;margin-right: 0px;margin-top:18px;'>"
            Str = Str & "<div style='width:100%;box-sizing:border-box;max-height:265px;margin-bottom:5px;overflow-y:auto'>"

            For Each dr As DataRow In dt.Select("", "NSC_DESC")
                ' With no station codes held, every station is shown checked.
                If hdnNSCodes.Value <> "" Then

                    If LabResultBLL.SplitCodes(hdnNSCodes.Value).Contains(dr("NS_CODE").ToString) Then
                        Active = " class='Active' "
                        ChkVal = " checked='checked' "
                    Else
                        Active = ""
                        ChkVal = ""
                    End If
                Else
                    Active = " class='Active' "
                    ChkVal = " checked='checked' "
                End If

                iCount = iCount + 1
                ' Checkbox ids run chkProcedures1, chkProcedures2 and so on, in NSC_DESC order,
                ' with the code in data-Nscode.
                Str = Str & "<li" & " data-Nscode=" & dr("NS_CODE") & "><a style='width:100% !important;box-sizing:border-box;height:30px;' href='#' " + Active + "><input type='checkbox' " + ChkVal + " id=chkProcedures" + iCount.ToString + " style='float: left;margin-right: 19px;top: 3px;'/>" & Trim(StrConv(Trim(dr("NSC_DESC")), VbStrConv.ProperCase)) & "</a></li>"
            Next
            Str = Str & "</ul>"
            Str = Str & "<div style='width:100%;box-sizing:border-box;text-align:center;background-color: #f1f1f1;'>"
            Str = Str & "<input type='button' class='NewButton' id='btnNurseOks' value='OK' runat='server' style='width: 55px;margin-left: 0px !important;margin-top: 5px;margin-bottom: 5px;'/>"
            Str = Str & "<input type='button' class='NewButton' id='btnNurseCloses' value='Cancel' runat='server' style='width: 55px;margin-left: 4px' />"
            Str = Str & "</div>"
            divNurseStationSels.InnerHtml = Str
        Else
            ' With no stations, the picker is emptied and hidden on the client.
            divNurseStationSels.InnerHtml = ""
            objGenFun.RunScript(Me, "$('#divNurseStationSels').hide();", True)
        End If
    End Sub
    ''' <summary>
    ''' Shows the pending tab: clears any filter, reloads pending results, then swaps which repeater
    ''' is visible so later searches and saves act on pending rows.
    ''' </summary>
    Protected Sub btnNotDelivered_ServerClick(sender As Object, e As EventArgs) Handles btnNotDelivered.ServerClick
        hdnFilterTxt.Value = ""
        LoadPrintedResults()
        rptResults.Visible = True
        rptDelivered.Visible = False
        Me.RunScript("SetPagination();", True)
    End Sub
    ''' <summary>
    ''' Shows the delivered tab: clears any filter, reloads delivered results, and makes
    ''' rptDelivered the list that searches and saves work on.
    ''' </summary>
    Protected Sub btnDelivered_ServerClick(sender As Object, e As EventArgs) Handles btnDelivered.ServerClick
        hdnFilterTxt.Value = ""
        LoadDeliveredResults()
        rptResults.Visible = False
        rptDelivered.Visible = True
        Me.RunScript("SetPagination();", True)
    End Sub
    ''' <summary>
    ''' Loads delivered results for the hidden date range with no search fields, renumbers SlNo,
    ''' binds rptDelivered and refreshes every counter.
    ''' </summary>
    Private Sub LoadDeliveredResults()
        Try
            _dt = New DataTable
            Dim FromDate As Date
            If Not objGenFun.ConvertToDate(hdnFrmDate.Value.Trim, FromDate, "dd/MM/yyyy") Then
                Throw New Exception("Invalid from date")
            End If
            Dim ToDate As Date
            If Not objGenFun.ConvertToDate(hdnToDate.Value.Trim, ToDate, "dd/MM/yyyy") Then
                Throw New Exception("Invalid to date")
            End If
            Dim I, O, IC, VIPC, VVIPC As Integer
            If IsNothing(Session("LbCode")) Then
                LabOutlet = (New LabResultBLL).GetLabOutLet(Session("HoCode").ToString.Trim).Trim
            Else
                LabOutlet = Session("LbCode").ToString
            End If
            Dim AllGrpNS = (New LabResultBLL).GetLabParameter(Session("HoCode"), LabOutlet)
            If Not IsNothing(AllGrpNS) Then
                With AllGrpNS
                    GroupWiseView = .GroupwiseView
                    hidGroupWiseView.Value = GroupWiseView

                End With
            End If
            I = 0 : O = 0 : IC = 0 : VIPC = 0 : VVIPC = 0
            ' Quoted group codes are reduced to plain comma form before the data call, as in the
            ' search.
            If hdnNSCode.Value.Contains("'") Then
                hdnNSCode.Value = hdnNSCode.Value.Replace("','", ",").Replace("'", "").Trim
            End If
            ' Flag "Y" asks for delivered results; the filter text is passed through, though the
            ' tab handler clears it first.
            _dt = _LabRBLL.GetDeliverdResults(hdnNSCode.Value.Trim, hdnOutlet.Value.Trim, hdnMHCode.Value.Trim, FromDate, ToDate, "", "", "", "", "", hdnFilterTxt.Value.Trim, "Y", hidGroupWiseView.Value.Trim, "", "", "")
            If _dt.Rows.Count > 0 Then
                ' SlNo is unlocked, widened and rewritten 1 to n in the returned order before
                ' binding.
                _dt.Columns("SlNo").ReadOnly = False
                _dt.Columns("SlNo").MaxLength = 5000
                For RowIdx As Integer = 0 To _dt.Rows.Count - 1
                    _dt.Rows(RowIdx)("SlNo") = (RowIdx + 1).ToString
                Next
                rptDelivered.DataSource = _dt
                rptDelivered.DataBind()
                LBlresults.Text = _dt.Rows.Count
                I = _dt.Select("BMC_IPOP='I'").Count
                O = _dt.Select("BMC_IPOP='O'").Count
                IC = _dt.Select("TSC_URGENT='H'").Count
                VIPC = _dt.Select("TTC_PTTYPE='VIP'").Count
                VVIPC = _dt.Select("TTC_PTTYPE='VVIP'").Count

            Else
                rptDelivered.DataSource = New DataTable
                rptDelivered.DataBind()
                LBlresults.Text = 0
            End If
            LBLip.Text = I
            LBLop.Text = O
            LBLhp.Text = IC
            LBLvip.Text = VIPC
            LBLvvip.Text = VVIPC
            Me.RunScript("$('#DivOP').find('.Datacount').text('" + O.ToString + "');", True)
            Me.RunScript("$('#DivIP').find('.Datacount').text('" + I.ToString + "');", True)
            Me.RunScript("$('#DivEmrgency').find('.Datacount').text('" + IC.ToString + "');", True)
            Me.RunScript("$('#DivVip').find('.Datacount').text('" + VIPC.ToString + "');", True)
            Me.RunScript("$('#DivVvip').find('.Datacount').text('" + VVIPC.ToString + "');", True)
            LBLselectedCNT.Text = "0 Results Selected"
            hdnFilterTxt.Value = ""
        Catch ex As Exception
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            ' A failure leaves the previous rows bound and shows a warning; the Finally block
            ' still restores the client date picker and load status.
            Me.RunScript("ShowError('Warning','Unable to load delivered results');")
        Finally
            Me.RunScript("overwriteDivSampleColSelection('" & System.Web.HttpUtility.JavaScriptStringEncode(hdnFrmDate.Value.Trim) & "', '" & System.Web.HttpUtility.JavaScriptStringEncode(hdnToDate.Value.Trim) & "');", True)
            Me.RunScript("$('#divLoadStatus').html('Refresh Complete.');$('#divLoadStatus').fadeOut('slow');", True)
            Me.RunScript("updateDateTimeProperty();", True)
        End Try
    End Sub

    ''' <summary>
    ''' Normalises the typed patient number through PatientBLL, moves focus to the name box, and
    ''' restores the date picker and paging without reloading any list.
    ''' </summary>
    Protected Sub btrefresh_ServerClick(sender As Object, e As EventArgs) Handles btrefresh.ServerClick
        txtPatientNo.Value = (New PatientBLL).PatientNumberConvert(txtPatientNo.Value)
        txtPatientName.Focus()
        Me.RunScript("overwriteDivSampleColSelection('" & System.Web.HttpUtility.JavaScriptStringEncode(hdnFrmDate.Value.Trim) & "', '" & System.Web.HttpUtility.JavaScriptStringEncode(hdnToDate.Value.Trim) & "');", True)
        Me.RunScript("SetPagination();", True)
    End Sub
End Class
