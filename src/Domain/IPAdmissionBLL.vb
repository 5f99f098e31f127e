Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Each method opens and disposes its own connection, so an instance keeps no connection
    ''' between calls.
    ''' </summary>
    Public Class IPAdmissionBLL

        ''' <summary>
        ''' Read when an instance is built, so a missing Hospital entry fails there, before any
        ''' query runs.
        ''' </summary>
        Private ReadOnly ConnectionString As String = ConfigurationManager.ConnectionStrings("Hospital").ConnectionString

        ' The in-patients admitted on dte (yyyy-MM-dd), numbered 1, 2, ... in SlNo; none when dte is Nothing.
        Public Function GetIPList(ByVal dte As String) As DataTable
            Dim dt As New DataTable
            ' row_number uses the same ip_no order as the result, so SlNo counts the rows as
            ' listed: T-IP1 and T-IP2 on one day get 1 and 2.
            Using con As New NpgsqlConnection(ConnectionString), cmd As New NpgsqlCommand(
                "SELECT row_number() OVER (ORDER BY a.ip_no) AS SlNo, a.ipd_date, a.do_code, a.ip_no, p.pt_no, p.ptc_ptname," &
                " p.ptn_yearage, p.ptn_monthage, p.ptn_dayage, p.ptc_sex, a.bdc_no, d.doc_name, r.rsc_desc" &
                " FROM ipadmission a JOIN patient p ON p.pt_no = a.pt_no JOIN doctor d ON d.do_code = a.do_code" &
                " JOIN bed b ON b.bdc_no = a.bdc_no JOIN room r ON r.rsc_code = b.rsc_code" &
                " WHERE a.ipd_date = CAST(@dte AS date) ORDER BY a.ip_no", con)
                ' Nothing is sent as DBNull, the cast yields null, and the equality then matches
                ' no row.
                cmd.Parameters.AddWithValue("dte", If(CObj(dte), DBNull.Value))
                Using da As New NpgsqlDataAdapter(cmd)
                    ' Fill opens and closes the connection itself, which is why no Open call comes
                    ' first.
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ' The outlet code recorded for the head-office code, or "" when there is none.
        Public Function GetOuCode(ByVal HoCode As String) As String
            Using con As New NpgsqlConnection(ConnectionString), cmd As New NpgsqlCommand("SELECT ou_code FROM outlet WHERE ho_code = @HoCode", con)
                cmd.Parameters.AddWithValue("HoCode", If(CObj(HoCode), DBNull.Value))
                con.Open()
                ' No matching row gives Nothing, which Convert.ToString turns into an empty
                ' string.
                Return Convert.ToString(cmd.ExecuteScalar())
            End Using
        End Function

    End Class
End Namespace
