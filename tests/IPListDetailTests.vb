Imports System.Collections.Specialized
Imports System.Configuration
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports Cylaza.Mediware.CAS.Domain
Imports Npgsql
Imports Xunit

' The page as the running host serves it (./run.sh test starts it), on the database named in web.config.
Public Class IPListDetailTests
    Implements IDisposable

    ''' <summary>
    ''' The host must already be listening here, and the page takes its date from the Dte query
    ''' value.
    ''' </summary>
    Private Const Page As String = "http://127.0.0.1:8080/IP/IPListDetail.aspx"

    ''' <summary>
    ''' xUnit builds a fresh instance for each test, so every test starts from this same seed.
    ''' </summary>
    Public Sub New()
        ' Clears T- rows left by an earlier run so the counts below see only this seed.
        Dispose()
        Sql("INSERT INTO doctor VALUES (@p0, @p1)", "T-D1", "Dr. Test")
        Sql("INSERT INTO room VALUES (@p0, @p1)", "T-R1", "Test Ward")
        ' T-IP2 goes in before T-IP1, so a listing in insertion order would fail the tests. T-IP3
        ' falls on 5 Feb and must stay out of the 3 Feb list.
        Admit("T-IP2", "T-PT2", "Ben Low", 7, 0, 11, "M", "T-B2", #2/3/2001#)
        Admit("T-IP1", "T-PT1", "Asha Rao", 40, 3, 2, "F", "T-B1", #2/3/2001#)
        Admit("T-IP3", "T-PT3", "Carl Sim", 60, 1, 0, "M", "T-B3", #2/5/2001#)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each table In {"ipadmission WHERE ip_no", "patient WHERE pt_no", "bed WHERE bdc_no", "room WHERE rsc_code",
                           "doctor WHERE do_code", "outlet WHERE ou_code"}
            ' Each entry is a table plus its key column, completed into a statement such as DELETE
            ' FROM bed WHERE bdc_no LIKE 'T-%', so only test rows are removed.
            Sql("DELETE FROM " & table & " LIKE @p0", "T-%")
        Next
    End Sub

    <Fact>
    Public Sub ListsTheInPatientsAdmittedOnTheDate()
        Dim html As String = New WebClient().DownloadString(Page & "?Dte=2001-02-03")
        ' Takes the inner text of every th cell in document order, and the list must match
        ' exactly.
        Assert.Equal({"Sl No", "Adm. Date", "PT No", "Patient Name", "Age / Sex", "Bed No", "Doctor", "Room", "Edit", "Cancel"},
                     Regex.Matches(html, "<th[^>]*>(.*?)</th>").Cast(Of Match).Select(Function(m) m.Groups(1).Value))
        Dim listed = Rows(html)
        Assert.Equal(2, listed.Count)
        ' Age / Sex joins years, months, days and sex, so 40, 3, 2 and F read as 40Y 3M 2D / F,
        ' and .+ skips the admission date.
        Assert.Matches("^1 .+ T-PT1 Asha Rao 40Y 3M 2D / F T-B1 Dr\. Test Test Ward$", Text(listed(0)))
        ' The ip_no only appears in a value attribute, which Text strips, so it is checked in the
        ' raw row.
        Assert.Contains("value=""T-IP1""", listed(0))
        Assert.Matches("^2 .+ T-PT2 Ben Low 7Y 0M 11D / M T-B2 Dr\. Test Test Ward$", Text(listed(1)))
        Assert.Contains("value=""T-IP2""", listed(1))
    End Sub

    <Fact>
    Public Sub ListsNobodyForADayWithoutAdmissionsOrWithoutDte()
        Assert.Empty(Rows(New WebClient().DownloadString(Page & "?Dte=2001-02-04")))
        Assert.Empty(Rows(New WebClient().DownloadString(Page)))
    End Sub

    <Fact>
    Public Sub PostbackShowsTheRowsFromViewStateWithoutRebinding()
        Dim client As New WebClient()
        Dim html As String = client.DownloadString(Page & "?Dte=2001-02-03")
        ' With the seed gone before posting back, any row in the reply can only come from view
        ' state.
        Dispose()
        ' Only __VIEWSTATE is posted, copied from the hidden field of the first response.
        Dim form As New NameValueCollection From {{"__VIEWSTATE", Regex.Match(html, "id=""__VIEWSTATE"" value=""([^""]*)""").Groups(1).Value}}
        Dim back As String = Encoding.UTF8.GetString(client.UploadValues(Page & "?Dte=2001-02-03", form))
        Assert.Equal(2, Rows(back).Count)
        Assert.Equal(Rows(html).Select(AddressOf Text), Rows(back).Select(AddressOf Text))
    End Sub

    <Fact>
    Public Sub GetOuCodeGivesTheOutletOfTheHeadOfficeOrEmpty()
        ' Values bind by position, so ou_code gets T-OU1 and ho_code gets T-HO1.
        Sql("INSERT INTO outlet VALUES (@p0, @p1)", "T-OU1", "T-HO1")
        Assert.Equal("T-OU1", New IPAdmissionBLL().GetOuCode("T-HO1"))
        ' T-HO2 has no outlet row, so the null scalar comes back as "".
        Assert.Equal("", New IPAdmissionBLL().GetOuCode("T-HO2"))
    End Sub

    Private Shared Function Rows(ByVal html As String) As List(Of String)
        ' Singleline lets .*? cross line breaks, and the lazy match stops at the first </tr>, so
        ' each IpDetails row is one item and rows without that class are skipped.
        Return Regex.Matches(html, "<tr class=""IpDetails"">.*?</tr>", RegexOptions.Singleline).Cast(Of Match).Select(Function(m) m.Value).ToList()
    End Function

    Private Shared Function Text(ByVal row As String) As String
        ' Tags go first, then whitespace runs fold to one space, e.g. "<td>1</td>" then a newline
        ' then "<td>x</td>" becomes "1 x".
        Return Regex.Replace(Regex.Replace(row, "<[^>]*>", ""), "\s+", " ").Trim()
    End Function

    Private Shared Sub Admit(ByVal ipNo As String, ByVal ptNo As String, ByVal name As String, ByVal years As Integer,
                             ByVal months As Integer, ByVal days As Integer, ByVal sex As String, ByVal bed As String, ByVal day As Date)
        Sql("INSERT INTO patient VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", ptNo, name, years, months, days, sex)
        Sql("INSERT INTO bed VALUES (@p0, @p1)", bed, "T-R1")
        ' The inserts name no columns, so values must follow each table's column order, and every
        ' admission uses doctor T-D1 and a bed in room T-R1.
        Sql("INSERT INTO ipadmission VALUES (@p0, @p1, @p2, @p3, @p4)", ipNo, ptNo, day, "T-D1", bed)
    End Sub

    Private Shared Sub Sql(ByVal text As String, ByVal ParamArray values() As Object)
        Using con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Hospital").ConnectionString), cmd As New NpgsqlCommand(text, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
