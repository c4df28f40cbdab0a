''' <summary>
''' Searches employees by partial code and name, shows them in a grid, and clears the search on
''' request. The Search click fills a DataTable from a parameterised SQLite query over the two boxes
''' and binds it to the grid. The Clear click empties both boxes and binds the grid to nothing.
''' </summary>
Public Class OP_Employeesearch
    Inherits System.Web.UI.Page

    Protected WithEvents form1 As HtmlForm
    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents divLoadMessage As UpdateProgress
    Protected WithEvents UpdatePanel1 As UpdatePanel
    Protected WithEvents txtempcode As TextBox
    Protected WithEvents txtempname As TextBox
    Protected WithEvents btnsearch As Button
    Protected WithEvents btnclear As HtmlButton
    Protected WithEvents grdemployee As GridView

    Protected Sub btnsearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnsearch.Click
        ' Each box is wrapped in % wildcards and the two filters are ANDed, so an empty box
        ' matches every alias or name; for example "kumar" becomes %kumar% and, with SQLite's
        ' case-insensitive ASCII LIKE, matches "Arun Kumar". The inner joins leave out any
        ' employee lacking a detail, designation, department or company row.
        Dim sql As String = "SELECT EMC_ALIAS, EMC_NAME, EMD_DOJ, DSC_DESC, DPC_DESC, COC_NAME AS coc_name" & _
            " FROM EMPLOYEE" & _
            " INNER JOIN EMPLOYEE_DETAIL ON EMD_EMC_ID = EMC_ID" & _
            " INNER JOIN DESIGNATION ON DSC_ID = EMD_DSC_ID" & _
            " INNER JOIN DEPARTMENT ON DPC_ID = EMD_DPC_ID" & _
            " INNER JOIN COMPANY ON COC_ID = EMC_COC_ID" & _
            " WHERE EMC_ALIAS LIKE '%' || @code || '%' AND EMC_NAME LIKE '%' || @name || '%'" & _
            " ORDER BY EMC_ALIAS"
        Dim dt As New DataTable()
        Using con As New SqliteConnection(ConfigurationManager.ConnectionStrings("EmployeeDb").ConnectionString)
            Dim cmd As New SqliteCommand(sql, con)
            cmd.Parameters.AddWithValue("@code", txtempcode.Text)
            cmd.Parameters.AddWithValue("@name", txtempname.Text)
            Dim da As New SqliteDataAdapter(cmd)
            ' Fill opens and closes the connection itself; the Using block then disposes it.
            da.Fill(dt)
        End Using
        grdemployee.DataSource = dt
        grdemployee.DataBind()
    End Sub

    Protected Sub btnclear_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnclear.ServerClick
        txtempcode.Text = ""
        txtempname.Text = ""
        grdemployee.DataSource = Nothing
        ' Binding to Nothing makes the grid render no markup at all, which the Clear test relies
        ' on.
        grdemployee.DataBind()
    End Sub
End Class
