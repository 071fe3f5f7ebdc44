' Lists department issues for an outlet in a repeater, filtered by a criterion and value read from
' two hidden fields. Every request, including postbacks, runs Search from Page_Load, so button
' handlers act after the list has already been bound once on that request. The button handlers
' check or reset the hidden fields and call Search again. The Module query value decides both
' which session key supplies the outlet code and the flag passed to the business layer.
Imports System.Data
Imports System.Data.OleDb

Imports System.Web.UI.Page
Imports System.Web.UI

Imports Cylaza.Mediware.CAS.Domain
Imports CylazaFx40.Mediware.CAS.Domain.GenFunction

Public Class Indent_DepartmentIssueMarking
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
    Private objIndentBll As New IndentBLL
    Private _settingsBLL As New SettingsBLL

    Dim l_dt As DataTable = New DataTable
    Dim Ou_code As String

    Dim _genfun As New GenFunction

    ''' <summary>
    ''' The session check runs only on the first load, but the search runs on every load.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            _genfun.CheckSession()
        End If
        Search()
    End Sub
    Private Sub Search()
        Try
            Dim dtResult As New DataTable
            Dim strSearchFilter As String
            Dim srchCriteria As String
            Dim strSearchCriterias As String = ""
            strSearchFilter = ""
            Dim OutletCode As String = ""
            ' CD reads OutletCode and PB reads PHCode; any other or missing Module falls back to
            ' IndentOutletCode.
            If (Len(Request("Module")) > 0 AndAlso Request("Module") = "CD") Then
                OutletCode = Session("OutletCode")
            ElseIf (Len(Request("Module")) > 0 AndAlso Request("Module") = "PB") Then
                OutletCode = Session("PHCode")
            Else
                OutletCode = Session("IndentOutletCode")
            End If

            srchCriteria = ""
            Dim genfun As New GenFunction
            Dim flag As Boolean = False
            ' Only the CD module sets the flag, and hdnKitName carries the same choice to the
            ' client as Y or N.
            If Request("Module") = "CD" Then
                flag = True
                hdnKitName.Value = "Y"
            Else
                flag = False
                hdnKitName.Value = "N"

            End If
            strSearchCriterias = srchCriterias.Value

            strSearchFilter = srchValues.Value

            ' In VB an empty string equals Nothing, so a blank value drops the criterion and the
            ' whole list is returned.
            If strSearchFilter = Nothing Then
                strSearchCriterias = ""
            End If
            If strSearchCriterias = "Issue No" Then

                ' Single quotes are doubled, so criterion Outlet with value st'x becomes " AND
                ' UPPER(outlet.ouc_desc) like '%ST''X%' ".
                srchCriteria = srchCriteria + " AND DEPTISSUEMAST.IM_NO = '" + strSearchFilter.Replace("'", "''") + "' "
            ElseIf strSearchCriterias = "Outlet" Then
                srchCriteria = srchCriteria + " AND UPPER(outlet.ouc_desc) like '%" + strSearchFilter.Replace("'", "''").ToUpper() + "%' "
            End If
            dtResult = New IndentBLL().GetMasterDataForDeptIssueMarking(OutletCode, srchCriteria, flag)
            RptItemDetails.DataSource = dtResult
            RptItemDetails.DataBind()
        Catch ex As Exception
            Dim genfun As New GenFunction
            ' Failures are logged and shown as a client message instead of propagating.
            genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            genfun.RunScript(Me, "ShowError('Error','Unable to list the issues, please try again ');", False)
        End Try

    End Sub
    Protected Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        Dim strSearchCriterias As String
        Dim strSearchFilter As String = ""
        strSearchCriterias = ""

        strSearchCriterias = srchCriterias.Value
        strSearchFilter = srchValues.Value

        ' "Search" is the unselected criterion.
        If strSearchCriterias = "Search" Then
            _genfun.RunScript(Me, "ShowError('Warning','Please enter valid search criteria and value ');", False)
            Search()
            Return

        ElseIf strSearchFilter = Nothing Then
            ' Returning here leaves the list bound by Page_Load in place.
            _genfun.RunScript(Me, "ShowError('Warning','Please enter any search criteria ');", False)
            Return
        End If
        Search()
    End Sub

    ''' <summary>
    ''' Clearing both fields before searching rebinds the unfiltered list, then the client script
    ''' hides the dialog.
    ''' </summary>
    Protected Sub btnInnerClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        _genfun.CheckSession()
        srchCriterias.Value = ""
        srchValues.Value = ""
        Search()

        _genfun.RunScript(Me, "hide();", False)
    End Sub
End Class
