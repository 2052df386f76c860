Imports System.Net
Imports Xunit

''' <summary>The jobs of the semen analysis result screen, through the running site.</summary>
Public Class ResultScreenTests
    ''' <summary>
    ''' Collected and examined times in day-month order, one hour apart and on the day after the
    ''' bill's seeded 09:30 billing time, so a save that includes them passes the time checks.
    ''' </summary>
    Private Shared ReadOnly ValidTimes() As (String, String) = {("txtCollectedat", "02/12/2026 10:00 AM"), ("txtExaminedat", "02/12/2026 11:00 AM")}

    <Fact>
    Public Sub OpeningShowsTheBillHeaderAndItsSavedResult()
        ' Each test seeds its own bill with a fresh Id, so tests share the database without seeing
        ' each other's rows.
        Dim bill As New TestBill()
        bill.AddResult("Greyish white")
        Dim page As Browser = bill.SignIn()
        page.Open()

        ' Expected texts follow TestBill's seeding pattern of a prefix followed by the Id.
        Assert.Equal("P" & bill.Id, page.Text("DivPtId"))
        Assert.Equal("Patient " & bill.Id, page.Text("DivPtName"))
        ' Seeded sex 'M' and ages of 34 years, 2 months and 0 days give "Male/34Y 2M"; the zero
        ' day part is not shown.
        Assert.Equal("Male/34Y 2M", page.Text("DivPtAge"))
        Assert.Equal("Doctor " & bill.Id, page.Text("DivDoctor"))
        Assert.Equal("BM" & bill.Id, page.Text("DivBillNo"))
        Assert.Equal("Hospital " & bill.Id, page.Text("DivHospitalClinic"))
        Assert.Equal("IP", page.Text("DivpatType"))
        ' The work list and sample number are shown because TestBill defaults both lab parameters
        ' to "Y".
        Assert.Equal("WL" & bill.Id, page.Text("DivworkListNo"))
        Assert.Equal("SN" & bill.Id, page.Text("DivSampleNo"))
        Assert.Equal("Greyish white", page.Field("txtColor"))
        Assert.StartsWith("02/12/2026 10:00", page.Field("txtCollectedat"))
        Assert.Equal("Tech " & bill.Id, page.Field("txtLabTechnician"))
        ' An existing result opens the page in update mode "U"; a bill with no result opens it in
        ' "I".
        Assert.Equal("U", page.Field("hdnRequiredAction"))
        Assert.Contains("$(document).on('click', '#btnclose', function () { closethewindow(); });", page.Html)

        ' With bmc_ipop cleared, the patient type shows empty and the other header fields still
        ' load.
        LabDb.Scalar("UPDATE bill SET bmc_ipop = NULL WHERE bmc_slno = @p0", bill.BmcSlno)
        page.Open()
        Assert.Equal("", page.Text("DivpatType"))
        Assert.Equal("Patient " & bill.Id, page.Text("DivPtName"))
    End Sub

    <Fact>
    Public Sub SavingStoresANewResultThenUpdatesIt()
        Dim bill As New TestBill()
        Dim page As Browser = bill.SignIn()
        page.Open()
        Assert.Equal("I", page.Field("hdnRequiredAction"))

        ' A checkbox posted as "on" counts as checked; the apostrophe in the text tests quoting on
        ' the way in and out.
        page.Save(ValidTimes.Concat({("txtColor", "White"), ("txtActivelyMotileFirstHR", "40"), ("txtOval", "it's oval"), ("chkProvisionalResult", "on")}).ToArray())
        Assert.Contains("ShowSuccess();", page.Html)
        ' After the insert the page switches to update mode and shows the new serial, which the
        ' second save updates.
        Assert.Equal("U", page.Field("hdnRequiredAction"))
        Assert.Equal("White", page.Field("txtColor"))
        Assert.Equal("40", page.Field("txtActivelyMotileFirstHR"))
        Assert.Contains("checked=", page.Tag("chkProvisionalResult"))
        Dim serial As Integer = CInt(page.Field("hdnExistingSerial"))
        ' The concatenation reads "P" for provisional, "Y" for entered, then the technician code
        ' "T" plus the Id.
        Assert.Equal("PYT" & bill.Id, CStr(LabDb.Scalar("SELECT tsc_resultstatus || tsc_entry || tsc_labtech FROM bill_test WHERE bmc_slno = @p0", bill.BmcSlno)))

        ' A Nothing value drops the box from the post, as an unchecked box sends nothing; every
        ' other field keeps its rendered value.
        page.Save(("txtColor", "Grey"), ("chkProvisionalResult", Nothing))
        Assert.Contains("ShowSuccess();", page.Html)
        ' Still one row, so the second save updated the result instead of inserting another.
        Assert.Equal(1L, LabDb.Scalar("SELECT count(*) FROM semen_analysis WHERE bmc_slno = @p0", bill.BmcSlno))
        Assert.Equal("Grey", CStr(LabDb.Scalar("SELECT colour FROM semen_analysis WHERE smn_slno = @p0", serial)))
        Assert.Equal("it's oval", CStr(LabDb.Scalar("SELECT sac_oval FROM semen_analysis WHERE smn_slno = @p0", serial)))
        Assert.Equal("it's oval", page.Field("txtOval"))
        ' Unchecking the provisional box turns the status to "E".
        Assert.Equal("EYT" & bill.Id, CStr(LabDb.Scalar("SELECT tsc_resultstatus || tsc_entry || tsc_labtech FROM bill_test WHERE bmc_slno = @p0", bill.BmcSlno)))
    End Sub

    <Fact>
    Public Sub PrintHandsTheEnteredResultToThePreview()
        Dim bill As New TestBill()
        bill.AddResult("White")
        Dim page As Browser = bill.SignIn()
        page.Open()
        ' Posting __EVENTTARGET with a button's name raises that button's server event, as a
        ' postback link does.
        page.PostBack(("__EVENTTARGET", "btnPrint"))

        Assert.Contains("PrintPreview('ResultPrintPreview.aspx?Page=ResultPrint')", page.Html)
        Dim preview As String = page.Preview("ResultPrintPreview.aspx?Page=ResultPrint")
        ' The preview lists the rows the page put in Session("PrintData"); the expected values
        ' mirror the seeded test line.
        Assert.Contains("BmcSlno=" & bill.BmcSlno & "; BmcCnt=1; BmNo=BM" & bill.Id & "; PdCode=CP01; PdSubCode=SA01; REPTYPE=E; PGCODE=PG01; SMC_SLNO=S" & bill.Id, preview)
    End Sub

    <Fact>
    Public Sub ViewPreviousHandsTheBillsEnteredResultsToThePreview()
        Dim bill As New TestBill()
        bill.AddResult("White")
        ' A second line of the same bill, count 2 and sub code SA02, gets a result too, so both
        ' entered lines must reach the preview.
        bill.AddTestLine("2", "SA02")
        bill.AddResult("Grey", "2", "SA02")
        Dim page As Browser = bill.SignIn()
        page.Open()
        page.PostBack(("__EVENTTARGET", "btnViewpreResult"))

        Assert.Contains("PrintPreview('ResultPrintPreview.aspx?Page=ResultPreview&PrintStat=N&Mode=P')", page.Html)
        Dim preview As String = page.Preview("ResultPrintPreview.aspx?Page=ResultPreview")
        Assert.Contains("BmcCnt=1; BmNo=BM" & bill.Id & "; PdCode=CP01; PdSubCode=SA01;", preview)
        Assert.Contains("BmcCnt=2; BmNo=BM" & bill.Id & "; PdCode=CP01; PdSubCode=SA02;", preview)
    End Sub

    <Fact>
    Public Sub WithoutASessionThePageSendsToSignIn()
        Dim bill As New TestBill()
        ' A new Browser has no session cookie; auto redirect is off, so the 302 itself is
        ' returned.
        Dim response = New Browser().Get("/LabResult/ResultSemenAnalysis.aspx?bmcCnt=1&BmcSlno=" & bill.BmcSlno & "&Mainpro=CP01&Subpro=SA01&ptType=")

        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        ' The return URL appears with the lowercase hex escapes that HttpUtility.UrlEncode
        ' produces.
        Assert.Contains("/Login.aspx?ReturnUrl=%2fLabResult%2fResultSemenAnalysis.aspx%3fbmcCnt%3d1%26BmcSlno%3d" & bill.BmcSlno, response.Headers.Location.ToString())
    End Sub

    <Fact>
    Public Sub SaveIsRefusedForAVerifiedTestLine()
        Dim bill As New TestBill()
        ' Marking the line verified makes the save return status "C" with the test name.
        LabDb.Scalar("UPDATE bill_test SET tsc_verified = 'Y' WHERE bmc_slno = @p0", bill.BmcSlno)
        Dim page As Browser = bill.SignIn()
        page.Open()
        page.Save(ValidTimes)

        Assert.Contains("ShowError('Warning','Cannot save the result, Semen Analysis is already verified ')", page.Html)
        Assert.Equal(0L, LabDb.Scalar("SELECT count(*) FROM semen_analysis WHERE bmc_slno = @p0", bill.BmcSlno))
    End Sub

    ''' <summary>
    ''' Each case breaks one time rule; the last collects one minute before the 09:30 billing time
    ''' that TestBill seeds.
    ''' </summary>
    <Theory>
    <InlineData("", "02/12/2026 11:00 AM", "Collected date cannot be blank")>
    <InlineData("02/12/2026 10:00 AM", "", "Examined date cannot be blank")>
    <InlineData("02/12/2026 10:00 AM", "02/12/2026 09:59 AM", "Examined time cannot be less than collected time")>
    <InlineData("01/12/2026 09:29 AM", "02/12/2026 11:00 AM", "Collected time cannot be less than billed time (01/12/2026 09:30")>
    Public Sub SaveIsRefusedForMissingOrOutOfOrderTimes(collected As String, examined As String, message As String)
        Dim bill As New TestBill()
        Dim page As Browser = bill.SignIn()
        page.Open()
        ' Only the two times change; the other fields keep their rendered values.
        page.Save(("txtCollectedat", collected), ("txtExaminedat", examined))

        Assert.Contains("ShowError('Warning','" & message, page.Html)
        Assert.Equal(0L, LabDb.Scalar("SELECT count(*) FROM semen_analysis WHERE bmc_slno = @p0", bill.BmcSlno))
    End Sub

    <Fact>
    Public Sub PrintAndViewPreviousSayWhenThereIsNothingTheUserMaySee()
        ' Only ALLOW_LABTECH_CHANGE is granted, so the user lacks the right to view hidden
        ' results.
        Dim bill As New TestBill("ALLOW_LABTECH_CHANGE")
        Dim page As Browser = bill.SignIn()
        page.Open()
        page.PostBack(("__EVENTTARGET", "btnPrint"))
        Assert.Contains("ShowError('Warning','Entry completed results not found ')", page.Html)

        ' A hidden result now exists, which without that right print refuses and view previous
        ' does not list.
        bill.AddResult("White", hidden:="Y")
        ' Reopening gives a freshly rendered form to post from.
        page.Open()
        page.PostBack(("__EVENTTARGET", "btnPrint"))
        Assert.Contains("ShowError('Warning','Sorry you have no permission to view hidden or blocked results ')", page.Html)
        page.PostBack(("__EVENTTARGET", "btnViewpreResult"))
        Assert.Contains("ShowError('Warning','No result found ')", page.Html)
    End Sub

    <Fact>
    Public Sub VipPatientsResultIsSavedHidden()
        Dim bill As New TestBill()
        Dim page As Browser = bill.SignIn()
        ' A ptType of "vip" labels the patient VIP and renders the hide box checked.
        page.Open("vip")
        Assert.Contains(">VIP<", page.Html)
        Assert.Contains("checked=", page.Tag("chkHideResult"))

        page.Save(ValidTimes)
        Assert.Equal("Y", CStr(LabDb.Scalar("SELECT tsc_resulthide FROM bill_test WHERE bmc_slno = @p0", bill.BmcSlno)))
    End Sub

    <Fact>
    Public Sub LabParametersHideTheWorkListAndSampleNumber()
        ' Lab parameters of "N" leave the work list and sample blocks out of the markup entirely.
        Dim page As Browser = New TestBill(workList:="N", sampleNumber:="N").SignIn()
        page.Open()
        Assert.DoesNotContain("id=""DivworkList""", page.Html)
        Assert.DoesNotContain("id=""sample""", page.Html)

        page = New TestBill(workList:="Y", sampleNumber:="Y").SignIn()
        page.Open()
        Assert.Contains("id=""DivworkList""", page.Html)
        Assert.Contains("id=""sample""", page.Html)
    End Sub

    <Fact>
    Public Sub RightsEnableTheLabTechnicianAndProvisionalFields()
        Dim page As Browser = New TestBill().SignIn()
        page.Open()
        Assert.DoesNotContain("disabled", page.Tag("txtLabTechnician"))
        Assert.DoesNotContain("disabled", page.Tag("chkProvisionalResult"))

        ' An empty rights string becomes an empty array in string_to_array, so no rights rows are
        ' seeded and both controls render disabled.
        page = New TestBill("").SignIn()
        page.Open()
        Assert.Contains("disabled=""disabled""", page.Tag("txtLabTechnician"))
        Assert.Contains("disabled=""disabled""", page.Tag("chkProvisionalResult"))
    End Sub
End Class
