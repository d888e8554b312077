Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Data.OleDb
Imports System.Web.UI

Partial Class HK_DepartmentCleaningRequestStatus
    Inherits System.Web.UI.Page

    Private _Sql As String
    Private ObjConnection As New ClassDbConnection
    Private DbCmd As New OleDbCommand
    Private DbAdpt As New OleDbDataAdapter
    Private ChrStr As String
    Private ChrPos As Integer

    Private Frdate As String = ""
    Private Todate As String = ""

    Private _filter As String


    ''' <summary>
    ''' Runs its setup only on the first request: both date ranges default to one month before today
    ''' through today, and the RepNo query value picks which panel is shown.
    ''' </summary>
    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then

            Dim frmDate As DateTime

            frmDate = DateTime.Today
            frmDate = frmDate.AddMonths(-1)

            ' Dates are written as day/month/year text, and the button handlers pass them on
            ' unchanged in the report URL.
            txtFromDate.Text = Format(frmDate, "dd/MM/yyyy")
            txtToDate.Text = Format(DateTime.Now, "dd/MM/yyyy")

            txtClAnalysisFrms.Text = Format(frmDate, "dd/MM/yyyy")
            txtClAnalysisTo.Text = Format(DateTime.Now, "dd/MM/yyyy")

            ' A RepNo other than "1" or "2" changes neither panel, so their visibility stays as
            ' the markup declares it.
            If Request.QueryString("RepNo") = "1" Then
                PanDepReq.Visible = True
                FillGrid()

            ElseIf Request.QueryString("RepNo") = "2" Then
                PanDepReq.Visible = False
                PanDepAnls.Visible = True
            End If

        End If
    End Sub


    ''' <summary>
    ''' Lists active departments (DPC_STATUS 'Y') in the grid; each row's ChkDepartment checkbox
    ''' value is read later by btnReport_ServerClick to build the department filter. If the query
    ''' fails, DatasetFill returns an empty DataSet and the grid binds with no rows.
    ''' </summary>
    Private Sub FillGrid()

        Dim ds As DataSet
        Dim RetStat As String
        _Sql = ""

        _Sql = "Select A.DP_CODE, A.DPC_DESC from DEPARTMENT A where A.DPC_STATUS='Y' "
        ds = DatasetFill("DEPARTMENT", _Sql, RetStat)

        GrdReportDepartment.DataSource = ds
        GrdReportDepartment.DataBind()

        ds.Dispose()

    End Sub


    ''' <summary>
    ''' Always returns a DataSet: it is empty for a blank query or on error, and any error text is
    ''' placed in Retstat. FromConection "PAY" selects the payroll connection; any other value uses
    ''' the default one.
    ''' </summary>
    Public Function DatasetFill(ByVal Tbname As String, ByVal QryString As String, ByRef Retstat As String, Optional ByVal FromConection As String = "") As DataSet
        Dim DS As New DataSet
        Dim dbmsg As String
        dbmsg = ""
        Retstat = ""
        DS.Clear()

        ' A blank query returns at once, without opening a connection.
        If Trim(QryString) = "" Then
            DatasetFill = DS
            Exit Function
        End If
        DbCmd.CommandText = QryString
        Try
            ' connect to the database
            DbCmd.Connection = ObjConnection.DbObject()
            If FromConection = "PAY" Then
                ObjConnection.GetConnectionStringPayroll()
            Else
                ObjConnection.DbConnection()
            End If

            DbAdpt.SelectCommand = DbCmd
            DbAdpt.Fill(DS, Tbname)

        Catch ex As Exception
            dbmsg = ex.Message
            ' Removes the first carriage return and the character after it, so a two-line message
            ' becomes one line; for "A" & vbCrLf & "B", ChrPos is 2, giving Left = "A" and Mid
            ' from 4 = "B", so "AB". Later line breaks stay in the text.
            ChrStr = Chr(13)
            ChrPos = InStr(1, dbmsg, ChrStr, CompareMethod.Text)
            If ChrPos > 0 Then
                dbmsg = Left(dbmsg, ChrPos - 1) & Mid(dbmsg, ChrPos + 2)
            End If
            Retstat = dbmsg  'RetStat will contain the error message

        Finally
            ' Runs on both success and failure, so the connection is closed either way.
            ObjConnection.DbConnectionclose()
        End Try
        DatasetFill = DS
    End Function


    Protected Sub btnReport_ServerClick(sender As Object, e As EventArgs) Handles btnReport.ServerClick
        Dim dt As New DataTable
        Dim Depart As String = ""
        Dim loc As String = ""
        Dim Roo As String = ""
        _filter = ""

        dt.Columns.Add("DpCode", GetType(String))

        Depart = ""
        ' Reads the checkbox in the first cell of each grid row; the grid must already have been
        ' filled by FillGrid on the first load.
        For Each RowGridHk As GridViewRow In GrdReportDepartment.Rows
            Dim chkFil As HtmlInputCheckBox = DirectCast(RowGridHk.Cells(0).FindControl("ChkDepartment"), HtmlInputCheckBox)
            If chkFil.Checked = True Then
                ' For checked codes D1 and D2, Depart becomes "'D1','D2',"; after TrimEnd the
                ' filter is " AND A.DP_CODE in('D1','D2')". With nothing checked the filter stays
                ' empty.
                Depart = Depart & "'" & chkFil.Value & "',"
            End If
        Next

        If Depart.Trim.Length > 0 Then
            _filter = _filter & " AND A.DP_CODE in("
            Depart = Depart.Trim.TrimEnd(","c)
            _filter = _filter & Depart & ")"
        End If

        ' A blank box leaves the date empty, because the fields are new for each request.
        If txtFromDate.Text.Trim.Length > 0 Then
            Frdate = txtFromDate.Text.Trim
        End If
        If txtToDate.Text.Trim.Length > 0 Then
            Todate = txtToDate.Text.Trim
        End If

        ' The room and location options travel as the flags "loc" and "Rom"; when unchecked they
        ' are sent as empty values.
        If chkLocation.Checked = True Then
            loc = "loc"
        End If

        If chkRooms.Checked = True Then
            Roo = "Rom"
        End If

        ' FrmPage=1 marks the department request report; the filter text, dates and session user
        ' name are URL-encoded into the query string.
        Response.Redirect("ReportView.aspx?" + "fdate=" + Server.UrlEncode(Frdate) + "&" + "Tdate=" + Server.UrlEncode(Todate) + "&" + "Filter=" + Server.UrlEncode(_filter) + "&" + "FrmPage=1" + "&" + "Employee=" + Server.UrlEncode(Session("UserName")) + "&Departmant=House Keeping&Loca=" + loc + "&Rom=" + Roo + "")
        Roo = ""
        loc = ""

    End Sub


    Protected Sub btnPreviewClAnalysis_ServerClick(sender As Object, e As EventArgs) Handles btnPreviewClAnalysis.ServerClick

        Dim Roo As String = ""
        Dim loc As String = ""
        Dim cleanstatus As String = ""

        Dim clstatus As String = ""
        Dim EmpCode As String = ""

        _filter = ""
        clstatus = ""
        EmpCode = ""

        ' Each status letter is added as X',' so that checking R and C gives "R','C','". TrimEnd
        ' then strips the trailing commas and quotes to leave "R','C", which becomes IN('R','C').
        If ChkClReq.Checked = True Then
            clstatus = clstatus & "R','"
        End If

        If ChkClOnCl.Checked = True Then
            clstatus = clstatus & "O','"
        End If

        If ChkClNotRe.Checked = True Then
            clstatus = clstatus & "N','"
        End If

        If ChkClCleand.Checked = True Then
            clstatus = clstatus & "C','"
        End If

        clstatus = clstatus.Trim.TrimEnd(","c, "'"c)

        If clstatus.Trim.Length > 0 Then
            cleanstatus = cleanstatus & "AND A.CL_STATUS IN('" & clstatus & "')"
        End If

        If txtClAnalysisFrms.Text.Trim.Length > 0 Then
            Frdate = txtClAnalysisFrms.Text.Trim
        End If

        If txtClAnalysisTo.Text.Trim.Length > 0 Then
            Todate = txtClAnalysisTo.Text.Trim
        End If

        If chkClAnalysisLoc.Checked = True Then
            loc = "loc"
        End If

        If chkClAnalysisRoom.Checked = True Then
            Roo = "Rom"
        End If

        ' The code comes from the hidden field only when the visible employee box has text, so
        ' clearing that box drops the employee filter.
        If txtEmp.Value.Trim.Length > 0 Then
            EmpCode = hidEmpCode.Value.Trim
        End If

        ' FrmPage=2 marks the cleaning analysis report; the status filter goes in Filter and the
        ' employee code in Emplo.
        Response.Redirect("ReportView.aspx?" + "fdate=" + Server.UrlEncode(Frdate) + "&" + "Tdate=" + Server.UrlEncode(Todate) + "&" + "Filter=" + Server.UrlEncode(cleanstatus) + "&" + "FrmPage=2" + "&" + "Employee=" + Server.UrlEncode(Session("UserName")) + "&Departmant=House Keeping&Loca=" + loc + "&Rom=" + Roo + "&Emplo=" + Server.UrlEncode(EmpCode) + "")
        Roo = ""
        loc = ""

    End Sub


    ''' <summary>
    ''' Sends client script that closes the jQuery UI dialog with id CallingPageDiv in the parent
    ''' window hosting this page.
    ''' </summary>
    Protected Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Dim Fun As New GenFunction
        Fun.RunScript(Me, "window.parent.$('#CallingPageDiv').dialog('close');", True)
    End Sub


    Protected Sub BtnCloseStatu_Click(sender As Object, e As EventArgs) Handles BtnCloseStatu.Click
        Dim Fun As New GenFunction
        Fun.RunScript(Me, "window.parent.$('#CallingPageDiv').dialog('close');", True)
    End Sub


End Class
