' Lists surgery requests with status A or R whose surgery date falls in a chosen range, showing
' them in a grid. On first load, Page_Load fills both date boxes with a default range and calls
' fillReportData. fillReportData parses the boxes, builds an Oracle filter and binds the returned
' table. The search button clears the grid, reloads it, then updates the report heading on the
' client.
Imports System.Globalization
Imports Cylaza.Sysatro.CAS.Domain
Imports System

Partial Public Class PendingSurgeryReport
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Dim _genFn As New GenFunction

    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        _genFn.CheckSession()
        If Me.Page.IsPostBack = False Then

            Dim _fDate As DateTime
            Dim _tDate As DateTime

            ' The default range runs from today to seven days ahead: if today is 10/03/2024, To is
            ' 17/03/2024 and From is 10/03/2024.
            _tDate = DateTime.Now.AddDays(7)
            _fDate = _tDate.AddDays(-7)
            txtFdate.Value = _fDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            txtTdate.Value = _tDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)

            fillReportData()
        End If

    End Sub
    Public Sub fillReportData()
        Dim _TheatreBLL As New TheaterBLL
        Dim _DtReportData As New DataTable
        Dim _Filter As String
        Dim _FDate As DateTime
        Dim _ToDate As DateTime
        ' Each invalid date shows a warning and exits before binding, so the grid keeps whatever
        ' it last held.
        If (_genFn.ConvertToDate(txtFdate.Value.Trim, _FDate, "dd/MM/yyyy")) = False Then
            _genFn.RunScript(Me, "ShowError('Warning','invalid From Date');", True)
            Exit Sub
        End If
        If (_genFn.ConvertToDate(txtTdate.Value.Trim, _ToDate, "dd/MM/yyyy")) = False Then
            _genFn.RunScript(Me, "ShowError('Warning','invalid To Date');", True)
            Exit Sub
        End If
        If _ToDate < _FDate Then
            _genFn.RunScript(Me, "ShowError('Warning','Please select a valid date range ');", True)

        End If
        ' trunc drops the time, so both end days are included whole; NVL makes a null status 'N',
        ' which excludes it.
        _Filter = "          and trunc(RQ_SURDATE) between to_date('" + _FDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture) + "','dd/MM/yyyy') and to_date('" + _ToDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture) + "','dd/MM/yyyy')   " _
            + "       AND NVL (RQ_STATUS, 'N') IN ('A', 'R')"
        _DtReportData = _TheatreBLL.GetSurgeryPendingReportData(_Filter)
        grdBagStatus.DataSource = _DtReportData
        grdBagStatus.DataBind()
    End Sub

    Protected Sub btnRptrSearch_Click(sender As Object, e As EventArgs) Handles btnRptrSearch.Click
        ' Emptying the grid first means an invalid date leaves no stale rows, since fillReportData
        ' exits without binding.
        grdBagStatus.DataSource = Nothing
        grdBagStatus.DataBind()
        fillReportData()
        _genFn.RunScript(Me, "$('#reportDescription').text('Pending Surgery Report From:' + $('#txtFdate').val() + ' To:' + $('#txtTdate').val())", False)
    End Sub
End Class
