' On the first request, fetches the list for the query-string date Dte, binds it to the repeater
' and stores an outlet code looked up from the session's HoCode.
Imports System.Data
Imports System.Data.OleDb
Imports Cylaza.Mediware.CAS.Domain


Partial Class IP_IPListDetail
    Inherits System.Web.UI.Page

    Dim _dt As New DataTable
    Dim _IPAdmissionBLL As New IPAdmissionBLL
    Dim _grenscript As New GenFunction
    Dim type As String = ""
    Dim dte As String = ""


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim mdte As String = Request.QueryString("Dte")
        If Not IsPostBack Then
            ' Binding only on the first request lets postbacks restore the repeater from view
            ' state instead of querying again.
            Call BindData(mdte)
            Session("OutletCode") = _IPAdmissionBLL.GetOuCode(Session("HoCode"))

        End If
    End Sub

    Sub BindData(ByVal dte As String)
        _dt = _IPAdmissionBLL.GetIPList(dte)
        rptIPList.DataSource = _dt
        rptIPList.DataBind()
    End Sub

End Class
