Imports System.Configuration
Imports MySqlConnector

Namespace Cylaza.Mediware.CAS.Domain
    ' Reads the indent department issues.
    Public Class IndentBLL
        ' Lists the issues the outlet made, to the other outlet, with the criteria clauses appended
        ' as given. Only with flag set does KIT_NAME carry the issue's kit name.
        Public Function GetMasterDataForDeptIssueMarking(ByVal outletCode As String, ByVal criteria As String, ByVal flag As Boolean) As DataTable
            Dim strKitName As String = If(flag, "DEPTISSUEMAST.IM_KIT_NAME", "''")
            Dim strSql As String = "SELECT DEPTISSUEMAST.IM_NO AS IssueNo, DEPTISSUEMAST.IM_REQ_NO AS ReqNo," &
                " DATE_FORMAT(DEPTISSUEMAST.IM_DATE, '%d/%m/%Y') AS IssueDate, DEPTISSUEMAST.IM_CLINIC AS Clinic," &
                " " & strKitName & " AS KIT_NAME, outlet.ouc_desc AS outlet, DEPTISSUEMAST.IM_RECEIVED_BY AS ReceivedBy" &
                " FROM DEPTISSUEMAST INNER JOIN outlet ON outlet.ouc_code = DEPTISSUEMAST.IM_TO_OUC_CODE" &
                " WHERE DEPTISSUEMAST.IM_OUC_CODE = @OutletCode " & criteria & " ORDER BY DEPTISSUEMAST.IM_NO"
            Dim l_dt As New DataTable
            Using con As New MySqlConnection(ConfigurationManager.ConnectionStrings("Mediware").ConnectionString)
                Dim cmd As New MySqlCommand(strSql, con)
                cmd.Parameters.AddWithValue("@OutletCode", outletCode)
                Dim da As New MySqlDataAdapter(cmd)
                da.Fill(l_dt)
            End Using
            Return l_dt
        End Function
    End Class
End Namespace
