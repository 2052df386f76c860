Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Npgsql
Imports Xunit

''' <summary>The lab database of the running site.</summary>
Public Module LabDb
    ''' <summary>
    ''' The LAB_DB environment variable overrides the local default connection.
    ''' </summary>
    Private ReadOnly ConnectionString As String = If(Environment.GetEnvironmentVariable("LAB_DB"), "Host=127.0.0.1;Username=lab;Password=lab;Database=lab")

    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using con As New NpgsqlConnection(ConnectionString)
            con.Open()
            Using cmd As New NpgsqlCommand(sql, con)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
                Next
                ' count(*) comes back as a Long, so tests compare it with 1L and 0L.
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Module

''' <summary>A bill of its own, with its hospital, lab, patient, doctor, user and lab technician.</summary>
Public Class TestBill
    Public Const AllRights As String = "ALLOW_LABTECH_CHANGE,PROVI_RESULTMARK_INENTRY,ALLOW_TO_VIEW_HIDDEN_RESU"
    ''' <summary>
    ''' Eight hex characters of a new GUID, uppercased; every seeded key is a prefix plus this Id,
    ''' e.g. "B" plus the Id for the bill.
    ''' </summary>
    Public ReadOnly Id As String = Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()

    Public Sub New(Optional rights As String = AllRights, Optional workList As String = "Y", Optional sampleNumber As String = "Y")
        ' @p0 is the Id, @p1 and @p2 are the lab parameter flags, and @p3 is the comma-separated
        ' rights list, unnested into one user_rights row each under module "LR", e.g. three rows
        ' for AllRights.
        Scalar("INSERT INTO hospital VALUES ('H' || @p0, 'Hospital ' || @p0); INSERT INTO doctor VALUES ('D' || @p0, 'Doctor ' || @p0);
                INSERT INTO patient VALUES ('P' || @p0, 'Patient ' || @p0, 'M', 34, 2, 0);
                INSERT INTO bill VALUES ('B' || @p0, 'BM' || @p0, 'P' || @p0, 'D' || @p0, 'H' || @p0, 'I', '2026-12-01 09:30');
                INSERT INTO lab_technician VALUES ('T' || @p0, 'Tech ' || @p0, 'U' || @p0);
                INSERT INTO lab_parameter VALUES ('H' || @p0, 'L' || @p0, @p1, @p2);
                INSERT INTO user_rights SELECT 'H' || @p0, 'U' || @p0, 'LR', r FROM unnest(string_to_array(@p3, ',')) r", Id, workList, sampleNumber, rights)
        AddTestLine("1", "SA01")
    End Sub

    Public ReadOnly Property BmcSlno As String
        Get
            Return "B" & Id
        End Get
    End Property

    Public Sub AddTestLine(bmcCnt As String, testCode As String)
        ' All lines share pd_code CP01, lab "L" plus the Id, report type E, group PG01 and the
        ' same sample and work numbers.
        Scalar("INSERT INTO bill_test (bmc_slno, bmc_cnt, pd_code, tsc_pdcodesub, test_name, lb_code, pdc_testreptype, pg_code, smc_slno, work_num, sample_num)
                VALUES ('B' || @p0, @p1, 'CP01', @p2, 'Semen Analysis', 'L' || @p0, 'E', 'PG01', 'S' || @p0, 'WL' || @p0, 'SN' || @p0)", Id, bmcCnt, testCode)
    End Sub

    ''' <summary>A saved result of the test line, as the page saves it.</summary>
    Public Sub AddResult(colour As String, Optional bmcCnt As String = "1", Optional testCode As String = "SA01", Optional hidden As String = "N")
        ' Inserts the result and marks the line entered with status "E", the given hide flag and
        ' technician "T" plus the Id.
        Scalar("INSERT INTO semen_analysis (bmc_slno, bmc_cnt, pd_code, pd_codesub, smn_collctdt, smn_examndt, colour, entry_done)
                VALUES ('B' || @p0, @p1, 'CP01', @p2, '2026-12-02 10:00', '2026-12-02 11:00', @p3, 'T' || @p0);
                UPDATE bill_test SET tsc_entry = 'Y', tsc_resultstatus = 'E', tsc_resulthide = @p4, tsc_labtech = 'T' || @p0
                WHERE bmc_slno = 'B' || @p0 AND bmc_cnt = @p1 AND tsc_pdcodesub = @p2", Id, bmcCnt, testCode, colour, hidden)
    End Sub

    ''' <summary>A browser signed in as the bill's user.</summary>
    Public Function SignIn() As Browser
        ' The browser's cookie container keeps the session cookie set by this sign-in for later
        ' requests.
        Dim page As New Browser(Me)
        ' The query values sign in as the bill's user, hospital and lab, which match the seeded
        ' rights and parameters.
        page.Get("/Login.aspx?UserCode=U" & Id & "&UserName=User&HoCode=H" & Id & "&LbCode=L" & Id & "&OutletCode=OU01")
        Return page
    End Function
End Class

''' <summary>A browser of the site that the README's start command runs: it opens the page and posts its form back.</summary>
Public Class Browser
    ''' <summary>
    ''' The LAB_SITE_URL environment variable overrides the local default.
    ''' </summary>
    Private Shared ReadOnly BaseUrl As String = If(Environment.GetEnvironmentVariable("LAB_SITE_URL"), "http://127.0.0.1:8080")
    ''' <summary>
    ''' Auto redirect is off so tests see redirects as responses, and the cookie container carries
    ''' the session between requests.
    ''' </summary>
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = False}) With {.BaseAddress = New Uri(BaseUrl)}
    Private ReadOnly bill As TestBill
    Private pageUrl As String
    Public Html As String

    Public Sub New(Optional bill As TestBill = Nothing)
        Me.bill = bill
    End Sub

    Public Function [Get](url As String) As HttpResponseMessage
        Return client.GetAsync(url).Result
    End Function

    Public Sub Open(Optional ptType As String = "")
        pageUrl = "/LabResult/ResultSemenAnalysis.aspx?bmcCnt=1&BmcSlno=" & bill.BmcSlno & "&Mainpro=CP01&Subpro=SA01&namemainproc=Semen%20Analysis&ptType=" & ptType
        ' Content requires status 200, so a redirect to sign-in fails the test here.
        Html = Content([Get](pageUrl))
    End Sub

    ''' <summary>Posts the form back as a browser does: its fields (checked boxes, enabled inputs), changed by the given ones.</summary>
    Public Sub PostBack(ParamArray changes() As (Name As String, Value As String))
        Dim fields As New Dictionary(Of String, String)
        For Each tag As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim name As String = Attribute(tag.Value, "name"), type As String = Attribute(tag.Value, "type")
            ' As in a browser, unnamed inputs, buttons and disabled fields are not posted.
            If name Is Nothing OrElse type = "button" OrElse type = "submit" OrElse tag.Value.Contains("disabled=") Then Continue For
            If type = "checkbox" Then
                ' Checked boxes are sent as "on" and unchecked ones are left out.
                If tag.Value.Contains("checked=") Then fields(name) = "on"
            Else
                fields(name) = If(Attribute(tag.Value, "value"), "")
            End If
        Next
        For Each area As Match In Regex.Matches(Html, "<textarea name=""(\w+)""[^>]*>([^<]*)</textarea>")
            ' Textarea text is decoded and a leading line break dropped, as a browser ignores a
            ' newline right after the opening tag.
            fields(area.Groups(1).Value) = WebUtility.HtmlDecode(area.Groups(2).Value).TrimStart(ControlChars.Cr, ControlChars.Lf)
        Next
        For Each change In changes
            ' Nothing removes a field, e.g. to uncheck a box; any other value replaces or adds it.
            If change.Value Is Nothing Then fields.Remove(change.Name) Else fields(change.Name) = change.Value
        Next
        ' Posting to the same URL keeps the query string, and the hidden view state inputs are
        ' posted along with the other fields.
        Html = Content(client.PostAsync(pageUrl, New FormUrlEncodedContent(fields)).Result)
    End Sub

    ''' <summary>Save: the hidden btnTempSave that the Save button clicks.</summary>
    Public Sub Save(ParamArray changes() As (Name As String, Value As String))
        ' The button's name in the post is what raises its server click.
        PostBack(changes.Append(("btnTempSave", "")).ToArray())
    End Sub

    Public Function Field(name As String) As String
        ' The name has to be the first attribute after the tag name; a field that is not found
        ' reads as "".
        Dim tag As Match = Regex.Match(Html, "<(input|textarea) name=""" & name & """[^>]*>")
        Return If(Attribute(tag.Value, "value"), "")
    End Function

    Public Function Tag(id As String) As String
        ' Returns the whole opening tag, so tests can look for attributes such as checked= or
        ' disabled=; it is empty when no tag matches.
        Return Regex.Match(Html, "<\w+ [^>]*id=""" & id & """[^>]*>").Value
    End Function

    Public Function Text(id As String) As String
        ' Reads only the text up to the first nested tag, decoded and trimmed; text inside a child
        ' element reads as "".
        Return WebUtility.HtmlDecode(Regex.Match(Html, "id=""" & id & """[^>]*>([^<]*)<").Groups(1).Value).Trim()
    End Function

    Public Function Preview(url As String) As String
        ' Preview URLs are taken relative to the LabResult folder, as the page's PrintPreview call
        ' gives them.
        Return Content([Get]("/LabResult/" & url))
    End Function

    Private Shared Function Attribute(tag As String, name As String) As String
        ' The leading whitespace keeps a name such as "value" from matching inside a longer
        ' attribute name.
        Dim found As Match = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(found.Success, WebUtility.HtmlDecode(found.Groups(1).Value), Nothing)
    End Function

    Private Shared Function Content(response As HttpResponseMessage) As String
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return response.Content.ReadAsStringAsync().Result
    End Function
End Class
