Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Globalization
Imports System.Web

Partial Public Class LabResult_ResultSemenAnalysis
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Shared helper instance used on every path for the session check, date-to-string formatting
    ''' and exception logging. It is created once per page instance, so each request gets a fresh
    ''' one.
    ''' </summary>
    Dim objGenFun As New GenFunction
    ''' <summary>
    ''' Fills the header and the entry form only on the first GET. Postbacks rely on view state and
    ''' the hidden fields written here. If any of the four required query values is missing, nothing
    ''' is loaded and no error is shown.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs on every request, postbacks included, before any Session value is read below.
        objGenFun.CheckSession()
        If Not Page.IsPostBack Then
            Try
                ' VB `And` does not short-circuit, so all four lengths are evaluated. `Len` of a
                ' missing query value is 0, which keeps the block from running.
                If Len(Request("bmcCnt")) > 0 And Len(Request("BmcSlno")) > 0 And Len(Request("Mainpro")) > 0 And Len(Request("Subpro")) > 0 Then
                    LBLtest.Text = ""
                    ' BmcSlno goes into hdnBillBookNo and bmcCnt into hdnBillNo. Every later
                    ' lookup and the save DTO depend on this crossed pairing, so keep it when
                    ' renaming.
                    hdnBillBookNo.Value = Request("BmcSlno").Trim()
                    hdnBillNo.Value = Request("bmcCnt").Trim()
                    ' Outlet and user codes are copied from Session into hidden fields.
                    ' validateEntries and the save read the hidden copies, not Session.
                    hdnOutletCode.Value = Session("OutletCode")
                    hdnUserCode.Value = Session("UserCode")
                    hdnTestGroup.Value = Request("Mainpro").Trim()
                    hdnTestCode.Value = Request("Subpro").Trim()
                    If Len(Request("namemainproc")) > 0 Then
                        LBLtest.Text += "Procedure Name : " + Request("namemainproc").Trim()
                    End If
                    Dim patientName As String = ""
                    Dim tbWorkNum As New DataTable
                    ' Only the first returned row is used. The billed timestamp stored here is the
                    ' lower bound that the save checks the collected time against.
                    tbWorkNum = New LabResultBLL().GetSampleAndWorkNum(hdnBillBookNo.Value.Trim, hdnBillNo.Value.Trim, hdnTestCode.Value.Trim, hdnTestGroup.Value.Trim)
                    If tbWorkNum.Rows.Count > 0 Then
                        If Not IsDBNull(tbWorkNum.Rows(0)("BilledDT")) Then
                            ' The format string must match what btnTempSave_Click parses with
                            ' en-GB rules (day first, 12-hour clock with AM/PM). If this field
                            ' stays empty, the billed-date conversion in the save throws.
                            hdnBilledDate.Value = objGenFun.GetDateString(tbWorkNum.Rows(0)("BilledDT"), "dd/MM/yyyy hh:mm tt")
                        End If
                        DivworkListNo.InnerText = IIf(Not IsDBNull(tbWorkNum.Rows(0)("WorkNum")), tbWorkNum.Rows(0)("WorkNum"), "")
                        DivSampleNo.InnerText = IIf(Not IsDBNull(tbWorkNum.Rows(0)("SampleNum")), tbWorkNum.Rows(0)("SampleNum").ToString.Trim, "")
                    End If
                    Dim tbHdrDtls As DataTable
                    ' Header details are keyed by bill book number alone. Every field below reads
                    ' row 0 and keeps its markup default when the table is empty.
                    tbHdrDtls = New LabResultBLL().GetHeaderDetailsForResultScreen(hdnBillBookNo.Value.Trim)
                    If tbHdrDtls.Rows.Count > 0 Then
                        If Not IsDBNull(tbHdrDtls.Rows(0)("BM_NO")) Then
                            DivBillNo.InnerText = tbHdrDtls.Rows(0)("BM_NO").ToString.Trim
                        Else
                            DivBillNo.InnerText = ""
                        End If

                        If Not IsDBNull(tbHdrDtls.Rows(0)("PatientNo")) Then
                            DivPtId.InnerText = tbHdrDtls.Rows(0)("PatientNo").ToString.Trim
                            hdnPatientNo.Value = DivPtId.InnerText.Trim
                        Else
                            DivPtId.InnerText = ""
                            hdnPatientNo.Value = ""
                        End If
                        If Not IsDBNull(tbHdrDtls.Rows(0)("BMC_IPOP")) Then
                            ' `.Trim` on the boxed column value is a late-bound call. It works
                            ' only because the value is a string at run time.
                            If (tbHdrDtls.Rows(0)("BMC_IPOP").Trim.Length > 0) Then
                                Dim tag As Object = tbHdrDtls.Rows(0)("BMC_IPOP").Trim
                                ' Only "I" and "O" produce a legend. Any other non-blank code
                                ' leaves the patient-type element as rendered by the markup.
                                If tag = "I" Then
                                    DivpatType.Attributes.Add("class", "IP Legend")
                                    DivpatType.InnerText = "IP"
                                ElseIf tag = "O" Then
                                    DivpatType.Attributes.Add("class", "OP Legend")
                                    DivpatType.InnerText = "OP"
                                End If
                            End If
                        End If

                        If Not IsDBNull(tbHdrDtls.Rows(0)("PatientName")) Then
                            patientName = tbHdrDtls.Rows(0)("PatientName").ToString.Trim
                            ' The legend is cleared first, so only a VIP or VVIP type shows one.
                            ' Both types also tick the hide-result box, so a later save stores
                            ' HideResult = "Y".
                            divLgnd.InnerHtml = Nothing
                            ' The ptType query value must be present whenever a patient name
                            ' exists, because `.Trim` is called on it directly. The comparisons
                            ' below are case-insensitive through ToLower.
                            If Len(Request("ptType").Trim) > 0 Then
                                If Request("ptType").Trim.ToLower = "vip" Then
                                    divLgnd.InnerHtml = "<div class='vipStyle Legend '>" & "VIP" & "</div>"
                                    chkHideResult.Checked = True
                                ElseIf Request("ptType").Trim.ToLower = "vvip" Then
                                    divLgnd.InnerHtml = "<div class='vvipStyle Legend '>" & "VVIP" & "</div>"
                                    chkHideResult.Checked = True
                                End If
                            End If
                        Else
                            DivPtName.InnerText = ""
                        End If
                        If Not IsDBNull(tbHdrDtls.Rows(0)("DoctorName")) Then
                            DivDoctor.InnerText = tbHdrDtls.Rows(0)("DoctorName").ToString.Trim
                            ' DoctorCode is read whenever DoctorName is non-null. The code is kept
                            ' in a hidden field and the name is shown.
                            hdnDoctorCode.Value = tbHdrDtls.Rows(0)("DoctorCode").ToString.Trim
                        Else
                            DivDoctor.InnerText = ""
                            hdnDoctorCode.Value = ""
                        End If

                        Dim strAge As String = ""
                        Dim strSex As String
                        ' Maps the sex code to a display word. Any code other than M, F, T or O
                        ' falls into Case Else and is also shown as "Other".
                        Select Case tbHdrDtls.Rows(0)("PatientSexCode")
                            Case "M"
                                strSex = "Male"
                            Case "F"
                                strSex = "Female"
                            Case "T"
                                strSex = "Transgender"
                            Case "O"
                                strSex = "Other"
                            Case Else
                                strSex = "Other"
                        End Select
                        ' The age text is built from the year, month and day parts, each added
                        ' only when non-null and greater than zero. For example, 2 years, 0 months
                        ' and 5 days gives "2Y 5D", and the displayed value becomes "Male/2Y 5D".
                        If Not IsDBNull(tbHdrDtls.Rows(0)("PTN_YEARAGE")) Then
                            If tbHdrDtls.Rows(0)("PTN_YEARAGE") > 0 Then
                                strAge += tbHdrDtls.Rows(0)("PTN_YEARAGE").ToString & "Y "
                            End If
                        End If
                        If Not IsDBNull(tbHdrDtls.Rows(0)("PTN_MONTHAGE")) Then
                            If tbHdrDtls.Rows(0)("PTN_MONTHAGE") > 0 Then
                                strAge += tbHdrDtls.Rows(0)("PTN_MONTHAGE").ToString & "M "
                            End If
                        End If
                        If Not IsDBNull(tbHdrDtls.Rows(0)("PTN_DAYAGE")) Then
                            If tbHdrDtls.Rows(0)("PTN_DAYAGE") > 0 Then
                                strAge += tbHdrDtls.Rows(0)("PTN_DAYAGE").ToString & "D"
                            End If
                        End If
                        ' The raw year, month and day components are copied into hidden fields
                        ' only when the PatientAge column is non-null.
                        If Not IsDBNull(tbHdrDtls.Rows(0)("PatientAge")) Then
                            hdnYearAge.Value = tbHdrDtls.Rows(0)("PTN_YEARAGE").ToString.Trim
                            hdnMothAge.Value = tbHdrDtls.Rows(0)("PTN_MONTHAGE").ToString.Trim
                            hdnDayAge.Value = tbHdrDtls.Rows(0)("PTN_DAYAGE").ToString.Trim
                        End If
                        If Not IsDBNull(tbHdrDtls.Rows(0)("PatientSexName")) Then
                            ' The hidden sex field stores the code (for example "M"), not the
                            ' display word.
                            hdnSex.Value = tbHdrDtls.Rows(0)("PatientSexCode").ToString.Trim
                        Else
                            hdnSex.Value = ""
                        End If
                        ' The patient name is assigned here, after the age and sex strings are
                        ' built. It is an empty string when the PatientName column was null.
                        DivPtName.InnerText = patientName
                        DivPtAge.InnerText = strSex + "/" + strAge
                        If Not IsDBNull(tbHdrDtls.Rows(0)("HospitalName")) Then
                            ' `Replace` is case-sensitive and changes every occurrence of the
                            ' exact text "Nrh " in the hospital name.
                            DivHospitalClinic.InnerText = tbHdrDtls.Rows(0)("HospitalName").ToString.Trim.Replace("Nrh ", "NRH ")
                            ' validateEntries rejects the save when this hospital code is empty. A
                            ' null HospitalName therefore blocks every save.
                            hdnHospitalCode.Value = tbHdrDtls.Rows(0)("HospitalCode").ToString.Trim
                        Else
                            DivHospitalClinic.InnerText = ""
                            hdnHospitalCode.Value = ""
                        End If
                    End If
                    ' This must run before the rights checks below. It sets hdnRequiredAction ("I"
                    ' or "U") and may call ConfirmWhetherEligibleToViewPreview, which loads rights
                    ' itself. LoadRights is still called next so ViewState("Rights") is filled for
                    ' the casts that follow.
                    LoadPreviousDataIfExists()
                    LoadRights()
                    Dim amt As Integer = 0
                    ' `Select` filters the rights table by unique menu ID. One or more matching
                    ' rows enables the lab technician box. Without the right, the user keeps the
                    ' technician that LoadPreviousDataIfExists chose.
                    amt = CType(ViewState("Rights"), DataTable).Select("CMENU_UNIQUEID='ALLOW_LABTECH_CHANGE'").Count
                    If amt > 0 Then
                        txtLabTechnician.Disabled = False
                    Else
                        txtLabTechnician.Disabled = True
                    End If
                    ' The provisional checkbox is a plain HTML control, so it is enabled or
                    ' disabled by writing the raw disabled attribute into the rendered markup.
                    amt = CType(ViewState("Rights"), DataTable).Select("CMENU_UNIQUEID='PROVI_RESULTMARK_INENTRY'").Count
                    If amt > 0 Then
                        chkProvisionalResult.Attributes.Remove("disabled")
                    Else
                        chkProvisionalResult.Attributes.Add("disabled", "disabled")
                    End If
                End If
            Catch ex As Exception
                ' A failure anywhere in the first load is logged with the method name and raw URL.
                ' The client then receives a warning and a call to close the window, so a
                ' half-loaded form is not left open.
                objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
                RunScript("ShowError('Warning','Page load error');", False)
                RunScript("closethewindow();")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Registers a client script block for the current response. When addScriptTag is True, the
    ''' script is wrapped in a jQuery document-ready handler so it runs after the page elements
    ''' exist.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag = True Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ' RegisterClientScriptBlock ignores a second block with the same type and key. The key is
        ' the current second plus `CStr(Rnd(...))`, a fractional random number, so several calls
        ' in one request normally get distinct keys and all of their scripts are emitted.
        System.Web.UI.ScriptManager.RegisterClientScriptBlock(Me, Me.GetType, DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub

    ''' <summary>
    ''' Loads the user's menu rights for module "LR" into ViewState("Rights"). The print, technician
    ''' and provisional checks read them from there on later postbacks. It also shows or hides the
    ''' worklist and sample blocks from the lab parameter settings.
    ''' </summary>
    Private Sub LoadRights()
        Dim objMenu As New MenuBLL
        Dim dtMenu As New DataTable
        dtMenu = objMenu.GetUserMenuData(Session("HoCode"), Session("UserCode"), Session("UserName"), "LR", "S", "")
        ' The DataTable is kept in view state, not a field, because page fields do not survive
        ' postbacks. btnPrint_ServerClick casts it back without reloading it.
        ViewState("Rights") = dtMenu
        Dim parVal As New LABParameterSettingDTO
        Dim parSetting As New LabResultBLL
        Dim objGenFunction As New GenFunction
        objGenFunction.CheckSession()
        ' Lab parameters are keyed by the HoCode and LbCode session values.
        parVal = parSetting.GetLabParameter(Session("HoCode"), Session("LbCode"))

        ' The worklist block is shown only for exactly "Y", while the sample block is hidden only
        ' for exactly "N". Any other value therefore hides the worklist but shows the sample
        ' block.
        If parVal.WorkListRequired = "Y" Then
            DivworkListHead.Visible = True
            DivworkList.Visible = True
        Else
            DivworkListHead.Visible = False
            DivworkList.Visible = False
        End If
        If parVal.SCRequired = "N" Then
            sampleHead.Visible = False
            sample.Visible = False
        Else
            sampleHead.Visible = True
            sample.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Save flow: validate the keys and required fields, parse and order-check the three
    ''' timestamps, copy every form field into a SemenAnalysisDto, call SaveSemenAnalysisResult,
    ''' then clear and reload from the stored record. `Exit Try` leaves the handler after a warning
    ''' without reaching the catch block.
    ''' </summary>
    Protected Sub btnTempSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTempSave.ServerClick
        Try
            ' Resets the parent page's error box to its base width. Some date warnings below widen
            ' it for longer messages, and without this reset the widened box would persist.
            RunScript("$('#divErrorMessage',parent.document).css('width','400px');", False)
            ' validateEntries returns True when a check fails. The warning has already been
            ' registered, so the save just stops here.
            If validateEntries() = True Then
                Exit Try
            End If
            Dim ItemSemen As SemenAnalysisDto = New SemenAnalysisDto()
            Dim objEntry As LabResultBLL = New LabResultBLL()
            ' en-GB rules read the first number as the day and the second as the month. They also
            ' accept the 12-hour AM/PM text that LoadPreviousDataIfExists writes back.
            Dim dtiFormat As IFormatProvider = CultureInfo.CreateSpecificCulture("en-GB").DateTimeFormat
            ItemSemen.ProvisionalDiagnosis = txtProvDiag.Value.Trim
            Dim dtReturn As SemenAnalysisDto
            Dim DateVariable As DateTime
            ' An unparseable collected or examined time throws a FormatException. That reaches the
            ' catch block and shows the generic save-failure warning.
            DateVariable = Convert.ToDateTime(txtCollectedat.Value.Trim, dtiFormat)
            ItemSemen.CollectedDateTime = DateVariable
            DateVariable = Convert.ToDateTime(txtExaminedat.Value.Trim, dtiFormat)
            ItemSemen.ExaminedDateTime = DateVariable
            ' DateVariable is reused here to hold the billed time, the lower bound for the
            ' collected time. An empty billed-date field makes this conversion throw and the save
            ' fails.
            DateVariable = Convert.ToDateTime(hdnBilledDate.Value.Trim, dtiFormat)

            ' Equal times pass. Only an examined time strictly earlier than the collected time is
            ' rejected.
            If ItemSemen.ExaminedDateTime < ItemSemen.CollectedDateTime Then
                RunScript("$('#divErrorMessage',parent.document).css('width','440px');", False)
                RunScript("ShowError('Warning','Examined time cannot be less than collected time');", False)
                RunScript("updateDateTimeProperty();", False)
                Exit Try
            End If
            If ItemSemen.CollectedDateTime < DateVariable Then
                RunScript("$('#divErrorMessage',parent.document).css('width','650px');", False)
                ' The message includes the billed time, formatted the same way it is shown
                ' elsewhere, so the user can see the bound they must not go below.
                RunScript("ShowError('Warning','Collected time cannot be less than billed time (" + objGenFun.GetDateString(DateVariable, "dd/MM/yyyy hh:mm tt") + ")');", False)
                RunScript("updateDateTimeProperty();", False)
                Exit Try
            End If

            ' The technician stored with the result is the hidden code, not the name typed in the
            ' box. validateEntries requires both to be non-empty.
            ItemSemen.EntryDone = hdnLabTechCode.Value.Trim
            ItemSemen.Colour = txtColor.Value.Trim
            ItemSemen.Odour = txtOdour.Value.Trim
            ItemSemen.Liquification = txtLiquifaction.Value.Trim
            ItemSemen.Volume = txtVolume.Value.Trim
            ItemSemen.Viscosity = txtViscosity.Value.Trim
            ItemSemen.Reaction = txtReaction.Value.Trim
            ' The eight motility fields go through `Val`, which reads the leading number and
            ' returns 0 for blank or non-numeric text. For example, "12abc" saves as 12, and "" or
            ' "abc" save as 0.
            ItemSemen.ActivelyMotileFirstHR = Val(txtActivelyMotileFirstHR.Value.Trim)
            ItemSemen.ActivelyMotileSecondHR = Val(txtActivelyMotileSecondHR.Value.Trim)
            ItemSemen.ModeratelyMotileFirstHR = Val(txtModeratelyMotileFirstHR.Value.Trim)
            ItemSemen.ModeratelyMotileSecondHR = Val(txtModeratelyMotileSecondHR.Value.Trim)
            ItemSemen.SluggishlyMotileFirstHR = Val(txtSluggishlyMotileFirstHR.Value.Trim)
            ItemSemen.SluggishlyMotileSecondHR = Val(txtSluggishlyMotileSecondHR.Value.Trim)
            ItemSemen.NonMotileFirstHR = Val(txtNonMotileFirstHR.Value.Trim)
            ItemSemen.NonMotileSecondHR = Val(txtNonMotileSecondHR.Value.Trim)
            ' All remaining result, unit and range fields are stored as trimmed free text, without
            ' numeric parsing.
            ItemSemen.NormalFormsValue = txtNormalValue.Value.Trim
            ItemSemen.NormalFormsRange = txtNormalRange.Value.Trim
            ItemSemen.AbnormalFormValue = txtAbnormalValue.Value.Trim
            ItemSemen.AbnormalFormRange = txtAbnormalRange.Value.Trim
            ItemSemen.GiantHead = txtGiantHead.Value.Trim
            ItemSemen.DoubleHead = txtDoubleHead.Value.Trim
            ItemSemen.MicroHead = txtMicroHead.Value.Trim
            ItemSemen.LongNeck = txtLongNeck.Value.Trim
            ItemSemen.LongBifidTail = txtLongAndBifidTail.Value.Trim
            ItemSemen.PusCellsCount = txtPusCells.Value.Trim
            ItemSemen.PusCellsUnit = txtRange1PusCells.Value.Trim
            ItemSemen.PusCellsNormal = txtRange2PusCells.Value.Trim
            ItemSemen.RBCsCount = txtRBCs.Value.Trim
            ItemSemen.RBCsUnit = txtRange1RBCs.Value.Trim
            ItemSemen.RBCsNormal = txtRange2RBCs.Value.Trim
            ItemSemen.ParasitesCount = txtParasites.Value.Trim
            ItemSemen.ParasitesUnit = txtRange1Parasites.Value.Trim
            ItemSemen.ParasitesNormal = txtRange2Parasites.Value.Trim
            ItemSemen.EpithCellsCount = txtEpithelial.Value.Trim
            ItemSemen.EpithCellsUnit = txtRange1Epithelial.Value.Trim
            ItemSemen.EpithCellsNormal = txtRange2Epithelial.Value.Trim
            ItemSemen.ImmatureCellsCount = txtImmature.Value.Trim
            ItemSemen.AbsoluteSpermCount = txtAbsoluteSpermCount.Value.Trim
            ItemSemen.AbsoluteSpermUnit = txtRange1AbsoluteSpermCount.Value.Trim
            ItemSemen.AbsoluteSpermNormal = txtRange2AbsoluteSpermCount.Value.Trim
            ItemSemen.ApproxSpermCount = txtApproxSpermCount.Value.Trim
            ItemSemen.ApproxSpermUnit = txtRange1ApproxSpermCount.Value.Trim
            ItemSemen.ApproxSpermNormal = txtRange2ApproxSpermCount.Value.Trim
            ItemSemen.FructEstimationCount = txtFructoseEstimation.Value.Trim
            ItemSemen.FructEstimationNormal = txtRange2FructoseEstimation.Value.Trim
            ItemSemen.Comments = txtComments.Value.Trim
            ItemSemen.ClinicDetails = txtClinicalDetails.Value.Trim
            ItemSemen.MultiHospitalCode = hdnHospitalCode.Value.Trim()
            ItemSemen.OuCode = hdnOutletCode.Value.Trim()
            ' The entry time comes from the web server clock at the moment of saving, not from any
            ' form field.
            ItemSemen.EntryDate = DateTime.Now()
            ' BillNo gets the bill book number (BmcSlno) and BmcCnt gets the bill count, matching
            ' the hidden-field mapping made in Page_Load.
            ItemSemen.BillNo = hdnBillBookNo.Value.Trim()
            ItemSemen.UserCode = hdnUserCode.Value.Trim()
            ItemSemen.PdCode = hdnTestGroup.Value.Trim()
            ItemSemen.PdSubCode = hdnTestCode.Value.Trim()
            ItemSemen.BmcCnt = hdnBillNo.Value.Trim()
            ItemSemen.SAC_OVAL = txtOval.Value.Trim
            ItemSemen.SAC_OVALRANGE = txtOvalRange.Value.Trim
            ItemSemen.SAC_ROUND = txtRound.Value.Trim
            ItemSemen.SAC_ROUNDRANGE = txtRoundRange.Value.Trim
            ItemSemen.SAC_DOUBLE = txtDouble.Value.Trim
            ItemSemen.SAC_TAPERING = txtTapering.Value.Trim
            ItemSemen.SAC_RUDIMENTARY = txtRudimentary.Value.Trim
            ItemSemen.SAC_SPERMAUG = txtSpermAuglutination.Value.Trim
            ItemSemen.SAC_SPERMAUGNORMAL = txtSpermAuglutinationRange.Value.Trim
            ' Both checkboxes are stored as "Y"/"N".
            If chkHideResult.Checked = True Then
                ItemSemen.HideResult = "Y"
            Else
                ItemSemen.HideResult = "N"
            End If
            If chkProvisionalResult.Checked = True Then
                ItemSemen.ProvisionalResult = "Y"
            Else
                ItemSemen.ProvisionalResult = "N"
            End If
            ' The existing serial is sent only for an update. validateEntries has already rejected
            ' "U" with an empty serial.
            If hdnRequiredAction.Value.Trim = "U" Then
                ItemSemen.SerialNo = hdnExistingSerial.Value.Trim
            End If
            ' The action is "I" when LoadPreviousDataIfExists found no stored record and "U" when
            ' it did. The data layer uses it to choose between insert and update.
            dtReturn = objEntry.SaveSemenAnalysisResult(ItemSemen, hdnRequiredAction.Value.Trim)
            ' On "T", the form is cleared and then reloaded from the stored record. The reload
            ' switches hdnRequiredAction to "U" and fills hdnExistingSerial, so a second click
            ' updates the same record instead of inserting again.
            If dtReturn.ReturnStatus = "T" Then
                RunScript("ShowSuccess();", False)
                clear()
                LoadPreviousDataIfExists()
            ElseIf dtReturn.ReturnStatus = "C" Then
                ' Status "C" means the save was refused. The returned remark names the item that
                ' is already verified and is inserted into the warning text.
                RunScript("ShowError('Warning','Cannot save the result, " & dtReturn.ReturnRemark & " is already verified ');", True)
            Else
                ' Any other status is thrown so it follows the same logging and warning path as a
                ' real exception.
                Throw New Exception("Save Failed")
            End If
        Catch ex As Exception
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Warning','Something went wrong, unable to save result');", False)
            ' updateDateTimeProperty is called after every warning in the save and validation
            ' paths.
            RunScript("updateDateTimeProperty();", False)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure, so the user sees one
    ''' message at a time. It returns True to block the save and False when everything passes. An
    ''' exception inside also returns True.
    ''' </summary>
    Function validateEntries() As Boolean
        Try
            If hdnOutletCode.Value.Trim = "" Then
                RunScript("ShowError('Warning','Unable to identify outlet');", False)
                RunScript("updateDateTimeProperty();", False)
                Return True
            End If
            If hdnHospitalCode.Value.Trim = "" Then
                RunScript("ShowError('Warning','Unable to identify hospital name');", False)
                RunScript("updateDateTimeProperty();", False)
                Return True
            End If
            If txtCollectedat.Value.Trim = "" Then
                RunScript("ShowError('Warning','Collected date cannot be blank');", False)
                RunScript("updateDateTimeProperty();", False)
                ' For the three user-editable fields, focus is moved to the offending box. The
                ' hidden-field checks have nothing to focus.
                txtCollectedat.Focus()
                Return True
            End If
            If txtExaminedat.Value.Trim = "" Then
                RunScript("ShowError('Warning','Examined date cannot be blank');", False)
                RunScript("updateDateTimeProperty();", False)
                txtExaminedat.Focus()
                Return True
            End If
            If txtLabTechnician.Value.Trim = "" Then
                RunScript("ShowError('Warning','Lab technician cannot be blank');", False)
                RunScript("updateDateTimeProperty();", False)
                txtLabTechnician.Focus()
                Return True
            End If
            ' The technician name alone is not enough. The hidden code, filled by
            ' LoadPreviousDataIfExists or client-side selection, must also be present.
            If hdnLabTechCode.Value.Trim = "" Then
                RunScript("ShowError('Warning','Unable to identify lab technician');", False)
                RunScript("updateDateTimeProperty();", False)
                Return True
            End If
            ' An empty action means LoadPreviousDataIfExists never ran for this page, so the save
            ' cannot tell insert from update.
            If hdnRequiredAction.Value.Trim = "" Then
                RunScript("ShowError('Warning','Unable to identify required action');", False)
                RunScript("updateDateTimeProperty();", False)
                Return True
            End If
            If hdnBillBookNo.Value.Trim = "" Then
                RunScript("ShowError('Warning','Unable to identify billing information - M');", False)
                RunScript("updateDateTimeProperty();", False)
                Return True
            End If
            If hdnBillNo.Value.Trim = "" Then
                RunScript("ShowError('Warning','Unable to identify billing information - D');", False)
                RunScript("updateDateTimeProperty();", False)
                Return True
            End If
            If hdnUserCode.Value.Trim = "" Then
                RunScript("ShowError('Warning','Unable to identify logged in user');", False)
                RunScript("updateDateTimeProperty();", False)
                Return True
            End If
            If hdnTestCode.Value.Trim = "" Then
                RunScript("ShowError('Warning','Unable to identify name of test');", False)
                RunScript("updateDateTimeProperty();", False)
                Return True
            End If
            ' An update without a serial is rejected. For an insert, an empty serial is expected.
            If hdnExistingSerial.Value.Trim = "" And hdnRequiredAction.Value.Trim = "U" Then
                RunScript("ShowError('Warning','Unable to identify serial code');", False)
                RunScript("updateDateTimeProperty();", False)
                Return True
            End If
            Return False
        Catch ex As Exception
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Warning','Unable to validate entries');", False)
            RunScript("updateDateTimeProperty();", False)
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Normalises a loosely typed date before an exact parse. Dashes become slashes and a one-digit
    ''' day or month gets a leading zero, so "5-3-…" becomes "05/03/…". The third part, with the
    ''' year and time, is kept unchanged. It returns True and sets dReturnDate only when
    ''' TryParseExact matches sDateFormat in the invariant culture.
    ''' </summary>
    Function ConfirmDateIsValid(ByVal sDate As String, ByRef dReturnDate As DateTime, Optional sDateFormat As String = "dd/MM/yyyy HH:mm") As Boolean
        Try
            sDate = sDate.Replace("-", "/")
            Dim sSplitDate As String() = sDate.Split(New Char() {"/"c})
            ' Fewer than three slash-separated parts make the array indexing throw. The catch
            ' turns that into False, and so does any other exception.
            If sSplitDate(0).Length = 1 Then
                sDate = "0" + sSplitDate(0) + "/"
            Else
                sDate = sSplitDate(0) + "/"
            End If

            If sSplitDate(1).Length = 1 Then
                sDate = sDate + "0" + sSplitDate(1) + "/"
            Else
                sDate = sDate + sSplitDate(1) + "/"
            End If
            sDate = sDate + sSplitDate(2)
            ' The default format uses a two-digit 24-hour hour, so a one-digit hour such as "9:05"
            ' does not match and the method returns False.
            If DateTime.TryParseExact(sDate, sDateFormat, CultureInfo.InvariantCulture, DateTimeStyles.AdjustToUniversal, dReturnDate) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Fills the form from the stored semen result for this bill and test and sets
    ''' hdnRequiredAction to "U"; with no stored row it sets "I". It then applies the provisional
    ''' and hide flags and picks the lab technician. A stored row with a null serial throws, and the
    ''' caller's catch handles it.
    ''' </summary>
    Public Sub LoadPreviousDataIfExists()
        Dim tbPrevData As New DataTable
        Dim LabTechLoaded As Boolean = False
        tbPrevData = New LabResultBLL().GetExistingSemenAnalysisResult(hdnBillBookNo.Value.Trim(), hdnBillNo.Value.Trim(), hdnTestCode.Value.Trim())
        If tbPrevData.Rows.Count > 0 Then
            ' A stored result exists, so printing is allowed. The script runs on document ready so
            ' the button exists when it executes. The hide-result handling below can register a
            ' later script that disables it again.
            RunScript("$('#btnPrint').removeAttr('disabled');", True)
            hdnRequiredAction.Value = "U"
            If Not IsDBNull(tbPrevData.Rows(0)("SMN_SLNO")) Then
                ' The serial is required for updates, which is why a null value aborts the whole
                ' load instead of defaulting to blank.
                hdnExistingSerial.Value = tbPrevData.Rows(0)("SMN_SLNO")
            Else
                Throw New Exception("Unable to filter serial code")
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("PROV_DIAG")) Then
                txtProvDiag.Value = tbPrevData.Rows(0)("PROV_DIAG")
            Else
                txtProvDiag.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SMN_COLLCTDT")) Then
                ' The same "dd/MM/yyyy hh:mm tt" format is used here and in Page_Load.
                ' btnTempSave_Click parses it with en-GB rules, so a loaded value can be saved
                ' again unchanged.
                txtCollectedat.Value = objGenFun.GetDateString(tbPrevData.Rows(0)("SMN_COLLCTDT"), "dd/MM/yyyy hh:mm tt")
            Else
                txtCollectedat.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SMN_EXAMNDT")) Then
                txtExaminedat.Value = objGenFun.GetDateString(tbPrevData.Rows(0)("SMN_EXAMNDT"), "dd/MM/yyyy hh:mm tt")
            Else
                txtExaminedat.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("COLOUR")) Then
                txtColor.Value = tbPrevData.Rows(0)("COLOUR")
            Else
                txtColor.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("ODOUR")) Then
                txtOdour.Value = tbPrevData.Rows(0)("ODOUR")
            Else
                txtOdour.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("LIQUIFICATION")) Then
                txtLiquifaction.Value = tbPrevData.Rows(0)("LIQUIFICATION")
            Else
                txtLiquifaction.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("VOLUME")) Then
                txtVolume.Value = tbPrevData.Rows(0)("VOLUME")
            Else
                txtVolume.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("VISCOSITY")) Then
                txtViscosity.Value = tbPrevData.Rows(0)("VISCOSITY")
            Else
                txtViscosity.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("REACTION")) Then
                txtReaction.Value = tbPrevData.Rows(0)("REACTION")
            Else
                txtReaction.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("ACT_MOTLE_FIRST")) Then
                txtActivelyMotileFirstHR.Value = tbPrevData.Rows(0)("ACT_MOTLE_FIRST")
                ' A stored zero in any motility field is shown as blank. The save turns blank back
                ' into 0 through `Val`, so zero and empty are the same value throughout.
                If Val(txtActivelyMotileFirstHR.Value.Trim) = 0 Then
                    txtActivelyMotileFirstHR.Value = ""
                End If
            Else
                txtActivelyMotileFirstHR.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("ACT_MOTLE_SECOND")) Then
                txtActivelyMotileSecondHR.Value = tbPrevData.Rows(0)("ACT_MOTLE_SECOND")
                If Val(txtActivelyMotileSecondHR.Value.Trim) = 0 Then
                    txtActivelyMotileSecondHR.Value = ""
                End If
            Else
                txtActivelyMotileSecondHR.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("MOD_MOTLE_FIRST")) Then
                txtModeratelyMotileFirstHR.Value = tbPrevData.Rows(0)("MOD_MOTLE_FIRST")
                If Val(txtModeratelyMotileFirstHR.Value.Trim) = 0 Then
                    txtModeratelyMotileFirstHR.Value = ""
                End If
            Else
                txtModeratelyMotileFirstHR.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("MOD_MOTLE_SECOND")) Then
                txtModeratelyMotileSecondHR.Value = tbPrevData.Rows(0)("MOD_MOTLE_SECOND")
                If Val(txtModeratelyMotileSecondHR.Value.Trim) = 0 Then
                    txtModeratelyMotileSecondHR.Value = ""
                End If
            Else
                txtModeratelyMotileSecondHR.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SLUG_MOTLE_FIRST")) Then
                txtSluggishlyMotileFirstHR.Value = tbPrevData.Rows(0)("SLUG_MOTLE_FIRST")
                If Val(txtSluggishlyMotileFirstHR.Value.Trim) = 0 Then
                    txtSluggishlyMotileFirstHR.Value = ""
                End If
            Else
                txtSluggishlyMotileFirstHR.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SLUG_MOTLE_SECOND")) Then
                txtSluggishlyMotileSecondHR.Value = tbPrevData.Rows(0)("SLUG_MOTLE_SECOND")
                If Val(txtSluggishlyMotileSecondHR.Value.Trim) = 0 Then
                    txtSluggishlyMotileSecondHR.Value = ""
                End If
            Else
                txtSluggishlyMotileSecondHR.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("NON_MOTLE_FIRST")) Then
                txtNonMotileFirstHR.Value = tbPrevData.Rows(0)("NON_MOTLE_FIRST")
                If Val(txtNonMotileFirstHR.Value.Trim) = 0 Then
                    txtNonMotileFirstHR.Value = ""
                End If
            Else
                txtNonMotileFirstHR.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("NON_MOTLE_SECOND")) Then
                txtNonMotileSecondHR.Value = tbPrevData.Rows(0)("NON_MOTLE_SECOND")
                If Val(txtNonMotileSecondHR.Value.Trim) = 0 Then
                    txtNonMotileSecondHR.Value = ""
                End If
            Else
                txtNonMotileSecondHR.Value = ""
            End If
            ' The remaining text columns are copied as stored, and null becomes an empty string.
            ' Several column names differ from their DTO property names, for example
            ' NORMFROM_RANGE and PUC_CELLS_UNIT.
            If Not IsDBNull(tbPrevData.Rows(0)("NORMAL_FORMS")) Then
                txtNormalValue.Value = tbPrevData.Rows(0)("NORMAL_FORMS")
            Else
                txtNormalValue.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("NORMFROM_RANGE")) Then
                txtNormalRange.Value = tbPrevData.Rows(0)("NORMFROM_RANGE")
            Else
                txtNormalRange.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("ABNORMAL_FORMS")) Then
                txtAbnormalValue.Value = tbPrevData.Rows(0)("ABNORMAL_FORMS")
            Else
                txtAbnormalValue.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("ABNORMFROM_RANGE")) Then
                txtAbnormalRange.Value = tbPrevData.Rows(0)("ABNORMFROM_RANGE")
            Else
                txtAbnormalRange.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("GIANT_HEAD")) Then
                txtGiantHead.Value = tbPrevData.Rows(0)("GIANT_HEAD")
            Else
                txtGiantHead.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("DOUBLE_HEAD")) Then
                txtDoubleHead.Value = tbPrevData.Rows(0)("DOUBLE_HEAD")
            Else
                txtDoubleHead.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("MICRO_HEAD")) Then
                txtMicroHead.Value = tbPrevData.Rows(0)("MICRO_HEAD")
            Else
                txtMicroHead.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("LONG_NECK")) Then
                txtLongNeck.Value = tbPrevData.Rows(0)("LONG_NECK")
            Else
                txtLongNeck.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("LONG_BIFID_TAIL")) Then
                txtLongAndBifidTail.Value = tbPrevData.Rows(0)("LONG_BIFID_TAIL")
            Else
                txtLongAndBifidTail.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("PUS_CELLS")) Then
                txtPusCells.Value = tbPrevData.Rows(0)("PUS_CELLS")
            Else
                txtPusCells.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("PUC_CELLS_UNIT")) Then
                txtRange1PusCells.Value = tbPrevData.Rows(0)("PUC_CELLS_UNIT")
            Else
                txtRange1PusCells.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("PUC_CELLS_NORMAL")) Then
                txtRange2PusCells.Value = tbPrevData.Rows(0)("PUC_CELLS_NORMAL")
            Else
                txtRange2PusCells.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("RBCS")) Then
                txtRBCs.Value = tbPrevData.Rows(0)("RBCS")
            Else
                txtRBCs.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("RBCS_UNIT")) Then
                txtRange1RBCs.Value = tbPrevData.Rows(0)("RBCS_UNIT")
            Else
                txtRange1RBCs.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("RBCS_NORMAL")) Then
                txtRange2RBCs.Value = tbPrevData.Rows(0)("RBCS_NORMAL")
            Else
                txtRange2RBCs.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("PARASITES")) Then
                txtParasites.Value = tbPrevData.Rows(0)("PARASITES")
            Else
                txtParasites.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("PARASITES_UNIT")) Then
                txtRange1Parasites.Value = tbPrevData.Rows(0)("PARASITES_UNIT")
            Else
                txtRange1Parasites.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("PARASITES_NORMAL")) Then
                txtRange2Parasites.Value = tbPrevData.Rows(0)("PARASITES_NORMAL")
            Else
                txtRange2Parasites.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("EPITH_CELLS")) Then
                txtEpithelial.Value = tbPrevData.Rows(0)("EPITH_CELLS")
            Else
                txtEpithelial.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("EPITH_CELLS_UNIT")) Then
                txtRange1Epithelial.Value = tbPrevData.Rows(0)("EPITH_CELLS_UNIT")
            Else
                txtRange1Epithelial.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("EPITH_CELLS_NORMAL")) Then
                txtRange2Epithelial.Value = tbPrevData.Rows(0)("EPITH_CELLS_NORMAL")
            Else
                txtRange2Epithelial.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("IMMATURE_CELLS")) Then
                txtImmature.Value = tbPrevData.Rows(0)("IMMATURE_CELLS")
            Else
                txtImmature.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("APPROX_SPERM")) Then
                txtApproxSpermCount.Value = tbPrevData.Rows(0)("APPROX_SPERM")
            Else
                txtApproxSpermCount.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("APRX_SPERM_UNIT")) Then
                txtRange1ApproxSpermCount.Value = tbPrevData.Rows(0)("APRX_SPERM_UNIT")
            Else
                txtRange1ApproxSpermCount.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("APRX_SPERM_NORMAL")) Then
                txtRange2ApproxSpermCount.Value = tbPrevData.Rows(0)("APRX_SPERM_NORMAL")
            Else
                txtRange2ApproxSpermCount.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("ABS_SPERM_COUNT")) Then
                txtAbsoluteSpermCount.Value = tbPrevData.Rows(0)("ABS_SPERM_COUNT")
            Else
                txtAbsoluteSpermCount.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("ABS_SPERM_UNIT")) Then
                txtRange1AbsoluteSpermCount.Value = tbPrevData.Rows(0)("ABS_SPERM_UNIT")
            Else
                txtRange1AbsoluteSpermCount.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("ABS_SPERM_NORMAL")) Then
                txtRange2AbsoluteSpermCount.Value = tbPrevData.Rows(0)("ABS_SPERM_NORMAL")
            Else
                txtRange2AbsoluteSpermCount.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("FRUCT_ESTIMATION")) Then
                txtFructoseEstimation.Value = tbPrevData.Rows(0)("FRUCT_ESTIMATION")
            Else
                txtFructoseEstimation.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("FRUCT_ESTIMATION_NORMAL")) Then
                txtRange2FructoseEstimation.Value = tbPrevData.Rows(0)("FRUCT_ESTIMATION_NORMAL")
            Else
                txtRange2FructoseEstimation.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SMN_COMMENTS")) Then
                txtComments.Value = tbPrevData.Rows(0)("SMN_COMMENTS")
            Else
                txtComments.Value = ""
            End If

            If Not IsDBNull(tbPrevData.Rows(0)("SAC_OVAL")) Then
                txtOval.Value = tbPrevData.Rows(0)("SAC_OVAL")
            Else
                txtOval.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SAC_OVALRANGE")) Then
                txtOvalRange.Value = tbPrevData.Rows(0)("SAC_OVALRANGE")
            Else
                txtOvalRange.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SAC_ROUND")) Then
                txtRound.Value = tbPrevData.Rows(0)("SAC_ROUND")
            Else
                txtRound.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SAC_ROUNDRANGE")) Then
                txtRoundRange.Value = tbPrevData.Rows(0)("SAC_ROUNDRANGE")
            Else
                txtRoundRange.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SAC_DOUBLE")) Then
                txtDouble.Value = tbPrevData.Rows(0)("SAC_DOUBLE")
            Else
                txtDouble.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SAC_TAPERING")) Then
                txtTapering.Value = tbPrevData.Rows(0)("SAC_TAPERING")
            Else
                txtTapering.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SAC_RUDIMENTARY")) Then
                txtRudimentary.Value = tbPrevData.Rows(0)("SAC_RUDIMENTARY")
            Else
                txtRudimentary.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SAC_SPERMAUG")) Then
                txtSpermAuglutination.Value = tbPrevData.Rows(0)("SAC_SPERMAUG")
            Else
                txtSpermAuglutination.Value = ""
            End If
            If Not IsDBNull(tbPrevData.Rows(0)("SAC_SPERMAUGNORMAL")) Then
                txtSpermAuglutinationRange.Value = tbPrevData.Rows(0)("SAC_SPERMAUGNORMAL")
            Else
                txtSpermAuglutinationRange.Value = ""
            End If
        Else
            hdnRequiredAction.Value = "I"
            RunScript("$('#btnPrint').attr('disabled','disabled');", True)
        End If
        ' The second lookup also includes the test group. It supplies the provisional flag, hide
        ' flag and technician code whether or not a semen record was found above.
        tbPrevData = New LabResultBLL().GetProvionalAndHideStatus(hdnBillBookNo.Value.Trim(), hdnBillNo.Value.Trim(), hdnTestCode.Value.Trim(), hdnTestGroup.Value.Trim())
        If tbPrevData.Rows.Count > 0 Then

            ' The provisional box is ticked only when the status column holds "P".
            If tbPrevData.Rows(0)("ProvisionalResult") = "P" Then
                chkProvisionalResult.Checked = True
            Else

                chkProvisionalResult.Checked = False
            End If
            ' A hidden result re-checks whether this user may print.
            ' ConfirmWhetherEligibleToViewPreview registers its enable or disable script after the
            ' one above, so its decision wins on the client.
            If tbPrevData.Rows(0)("HideResult") = "Y" Then
                chkHideResult.Checked = True
                ConfirmWhetherEligibleToViewPreview()
            Else
                chkHideResult.Checked = False
                ' VIP and VVIP patients are always treated as hidden, even if the stored flag is
                ' not "Y". This matches the checkbox forced in Page_Load. ptType must be present
                ' here as well.
                If Request("ptType").Trim.ToLower = "vip" Or Request("ptType").Trim.ToLower = "vvip" Then
                    chkHideResult.Checked = True
                    ConfirmWhetherEligibleToViewPreview()
                End If
            End If
            ' A stored technician code is resolved to a display name through GetLabTechFromCode.
            ' Otherwise, the default technician for the current user fills the box, name and
            ' hidden code.
            If Not IsDBNull(tbPrevData.Rows(0)("LabTech")) Then
                hdnLabTechCode.Value = tbPrevData.Rows(0)("LabTech")
                hdnLabTechName.Value = New LabResultBLL().GetLabTechFromCode(hdnLabTechCode.Value.Trim)
                txtLabTechnician.Value = hdnLabTechName.Value
                LabTechLoaded = True
            ElseIf LabTechLoaded = False Then
                Dim tbLabTech As New DataTable
                tbLabTech = New LabResultBLL().GetDefaultLabTechnician(hdnUserCode.Value)
                If tbLabTech.Rows.Count > 0 Then
                    txtLabTechnician.Value = tbLabTech.Rows(0)("LTC_DESC")
                    hdnLabTechName.Value = tbLabTech.Rows(0)("LTC_DESC")
                    hdnLabTechCode.Value = tbLabTech.Rows(0)("LT_CODE")
                End If
            Else
                hdnLabTechCode.Value = ""
                hdnLabTechName.Value = ""
                txtLabTechnician.Value = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Empties every entry field and restores the default unit and reference-range text in the
    ''' range boxes. The hidden keys, action and serial are left untouched, so the reload after a
    ''' save can still look up the same record.
    ''' </summary>
    Public Sub clear()
        txtProvDiag.Value = ""
        txtCollectedat.Value = ""
        txtExaminedat.Value = ""
        txtLabTechnician.Value = ""
        txtColor.Value = ""
        txtOdour.Value = ""
        txtLiquifaction.Value = ""
        txtVolume.Value = ""
        txtViscosity.Value = ""
        txtReaction.Value = ""
        txtActivelyMotileFirstHR.Value = ""
        txtActivelyMotileSecondHR.Value = ""
        txtModeratelyMotileFirstHR.Value = ""
        txtModeratelyMotileSecondHR.Value = ""
        txtSluggishlyMotileFirstHR.Value = ""
        txtSluggishlyMotileSecondHR.Value = ""
        txtNonMotileFirstHR.Value = ""
        txtNonMotileSecondHR.Value = ""
        txtNormalValue.Value = ""
        ' These default strings are fixed display text, written back on every clear, that
        ' overwrite whatever range the user had typed.
        txtNormalRange.Value = "80-90%"
        txtAbnormalValue.Value = ""
        txtAbnormalRange.Value = "10-20%"
        txtGiantHead.Value = ""
        txtDoubleHead.Value = ""
        txtMicroHead.Value = ""
        txtLongNeck.Value = ""
        txtLongAndBifidTail.Value = ""
        txtPusCells.Value = ""
        txtRange1PusCells.Value = "HPF"
        txtRange2PusCells.Value = "5-3 HPF"
        txtRBCs.Value = ""
        txtRange1RBCs.Value = "HPF"
        txtRange2RBCs.Value = "2-3 HPF"
        txtParasites.Value = ""
        txtRange1Parasites.Value = "HPF"
        txtRange2Parasites.Value = "NEG"
        txtEpithelial.Value = ""
        txtRange1Epithelial.Value = "HPF"
        txtRange2Epithelial.Value = "2-3 HPF"
        txtImmature.Value = ""
        txtApproxSpermCount.Value = ""
        txtRange1ApproxSpermCount.Value = "millions/ml"
        txtRange2ApproxSpermCount.Value = "80-120 millions/ml"
        txtAbsoluteSpermCount.Value = ""
        txtRange1AbsoluteSpermCount.Value = "millions/ml"
        txtRange2AbsoluteSpermCount.Value = "H.O.S <60%> 60%"
        txtFructoseEstimation.Value = ""
        txtRange2FructoseEstimation.Value = "(Neg) (Pos)"
        txtComments.Value = ""
        txtClinicalDetails.Value = ""
        chkHideResult.Checked = False
        chkProvisionalResult.Checked = False
    End Sub
    ''' <summary>
    ''' Builds the list of results to print for this bill count and test and stores it in
    ''' Session("PrintData") for ResultPrintPreview.aspx. It skips rows whose printed status is "B",
    ''' and skips hidden rows unless the user has the view-hidden right. Rights come from ViewState,
    ''' so LoadRights must have run on the first load.
    ''' </summary>
    Protected Sub btnPrint_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.ServerClick
        Dim genfun As New GenFunction
        Try
            Dim tbFinal As New DataTable
            Dim objrep As New LabResultBLL
            Dim tbData As New DataTable
            ' The filter text limits the verification query to report type 'E', this test code and
            ' this bill count. Single quotes in the values are doubled before they are embedded.
            ' The bill count and BmcSlno are read again from the query string, which a postback to
            ' the same URL still carries.
            tbData = objrep.GetResultVerification("", HttpContext.Current.Session("lbCode"), " and TESTRESULT.PDC_TESTREPTYPE in ('E') and testresult.TSC_PDCODESUB='" & Replace(hdnTestCode.Value.Trim(), "'", "''") & "'  and testresult.BMC_CNT='" & Replace(Request("bmcCnt"), "'", "''") & "'", HttpContext.Current.Session("HoCode"), Request("BmcSlno"), "", False, False, False)
            If tbData.Rows.Count > 0 Then
                Dim rowFin As DataRow
                Dim rowData As DataRow
                Dim hideOption As Integer = 0
                ' The number of matching right rows decides whether hidden results may be
                ' included. Zero excludes them.
                hideOption = CType(ViewState("Rights"), DataTable).Select("CMENU_UNIQUEID='ALLOW_TO_VIEW_HIDDEN_RESU'").Count

                tbFinal.Columns.Add("BmcSlno")
                tbFinal.Columns.Add("BmcCnt")
                tbFinal.Columns.Add("BmNo")
                tbFinal.Columns.Add("PdCode")
                tbFinal.Columns.Add("PdSubCode")
                tbFinal.Columns.Add("REPTYPE")
                tbFinal.Columns.Add("PGCODE")
                tbFinal.Columns.Add("SMC_SLNO")
                ' A new row is created on every pass but added only when kept. Rows that are never
                ' added are simply discarded.
                For Each rowData In tbData.Rows()
                    rowFin = tbFinal.NewRow()
                    ' `Not` binds more loosely than `=`, so this reads Not (status = "B"). Rows
                    ' with status "B" never reach the print list, whatever the user's rights.
                    If Not rowData("tsc_printed") = "B" Then
                        If rowData("tsc_resulthide") = "Y" Then
                            If hideOption > 0 Then
                                rowFin("BmcSlno") = rowData("BMC_SLNO")
                                rowFin("BmcCnt") = rowData("BMC_CNT")
                                rowFin("BmNo") = rowData("bm_no")
                                rowFin("PdCode") = rowData("PD_CODE")
                                rowFin("PdSubCode") = rowData("TSC_PDCODESUB")
                                rowFin("REPTYPE") = rowData("PDC_REPTYPE")
                                rowFin("PGCODE") = rowData("pg_code")
                                rowFin("SMC_SLNO") = rowData("SMC_SLNO")
                                tbFinal.Rows.Add(rowFin)
                            End If
                        Else
                            rowFin("BmcSlno") = rowData("BMC_SLNO")
                            rowFin("BmcCnt") = rowData("BMC_CNT")
                            rowFin("BmNo") = rowData("bm_no")
                            rowFin("PdCode") = rowData("PD_CODE")
                            rowFin("PdSubCode") = rowData("TSC_PDCODESUB")
                            rowFin("REPTYPE") = rowData("PDC_REPTYPE")
                            rowFin("PGCODE") = rowData("pg_code")
                            rowFin("SMC_SLNO") = rowData("SMC_SLNO")
                            tbFinal.Rows.Add(rowFin)
                        End If
                    End If
                Next
            Else
                ' No verified rows at all means nothing has been entered and completed for this
                ' test, so the session data is left unchanged.
                genfun.RunScript(Me, "ShowError('Warning','Entry completed results not found ');", True)
                Exit Try
            End If
            Dim sFinSrc As String = ""
            sFinSrc = "ResultPrintPreview.aspx?Page=ResultPrint"
            ' The session value is overwritten before the count check, so even an empty list
            ' replaces earlier print data.
            Session("PrintData") = tbFinal
            ' Rows were found but all were filtered out. This happens when every row is "B" or
            ' hidden without permission, and the permission message is shown.
            If tbFinal.Rows.Count > 0 Then
                genfun.RunScript(Me, "PrintPreview('" & sFinSrc & "');", True)
            Else
                genfun.RunScript(Me, "ShowError('Warning','Sorry you have no permission to view hidden or blocked results ');", True)
                Exit Try
            End If
        Catch ex As Exception
            genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            genfun.RunScript(Me, "ShowError('Warning','Something wrong happens');", True)
        End Try
    End Sub
    ''' <summary>
    ''' Enables the print button only when the user holds the view-hidden right and a stored record
    ''' exists (action other than "I"). It calls LoadRights first, which also refreshes
    ''' ViewState("Rights") and the worklist and sample visibility. hdnRequiredAction must already
    ''' be set when this runs.
    ''' </summary>
    Public Sub ConfirmWhetherEligibleToViewPreview()
        Try
            LoadRights()
            Dim amt As Integer = 0
            amt = CType(ViewState("Rights"), DataTable).Select("CMENU_UNIQUEID='ALLOW_TO_VIEW_HIDDEN_RESU'").Count

            If amt > 0 Then
                ' On a brand-new entry there is nothing to print, so even a permitted user gets a
                ' disabled button.
                If hdnRequiredAction.Value <> "I" Then
                    RunScript("$('#btnPrint').removeAttr('disabled');", True)
                Else
                    RunScript("$('#btnPrint').attr('disabled','disabled');", True)
                End If
            Else
                RunScript("$('#btnPrint').attr('disabled','disabled');", True)
            End If
        Catch ex As Exception
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Warning','Unable to confirm rights');", False)
        End Try
    End Sub
    ''' <summary>
    ''' Shows a preview of results for the whole bill book number, across all its tests. It uses the
    ''' same row filtering as btnPrint_ServerClick, but reads rights fresh from MenuBLL instead of
    ''' ViewState, and uses the hide column tsc_resulthideParam and report type PDC_TESTREPTYPE.
    ''' </summary>
    Protected Sub btnViewpreResult_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewpreResult.ServerClick
        Dim genfun As New GenFunction
        Try
            Dim id As String = ""
            id = Request("BmcSlno")
            Dim rights As DataTable = New MenuBLL().GetUserMenuData(Web.HttpContext.Current.Session("HoCode"), HttpContext.Current.Session("UserCode"), HttpContext.Current.Session("UserName"), "LR", "S", "")
            Dim hideOption As Integer = 0
            hideOption = rights.Select("CMENU_UNIQUEID='ALLOW_TO_VIEW_HIDDEN_RESU'").Count

            Dim tbFinal As New DataTable
            Dim rowFin As DataRow
            tbFinal.Columns.Add("BmcSlno")
            tbFinal.Columns.Add("BmcCnt")
            tbFinal.Columns.Add("BmNo")
            tbFinal.Columns.Add("PdCode")
            tbFinal.Columns.Add("PdSubCode")
            tbFinal.Columns.Add("REPTYPE")
            tbFinal.Columns.Add("PGCODE")
            tbFinal.Columns.Add("SMC_SLNO")
            Dim dt As New DataTable
            ' Results are fetched by BmcSlno alone, so the preview can include tests other than
            ' the one open on this page.
            dt = New LabResultBLL().GetSelectedResultForTempPrint(id)
            For Each dr As DataRow In dt.Rows
                rowFin = tbFinal.NewRow()
                ' As in printing, status "B" rows are always left out, and hidden rows are added
                ' only when the user holds the view-hidden right.
                If Not dr("tsc_printed") = "B" Then
                    If dr("tsc_resulthideParam") = "Y" Then
                        If hideOption > 0 Then
                            rowFin("BmcSlno") = dr("BMC_SLNO")
                            rowFin("BmcCnt") = dr("BMC_CNT")
                            rowFin("BmNo") = dr("BM_NO")
                            rowFin("PdCode") = dr("pd_code")
                            rowFin("PdSubCode") = dr("TSC_PDCODESUB")
                            rowFin("REPTYPE") = dr("PDC_TESTREPTYPE")
                            rowFin("PGCODE") = dr("PG_CODE")
                            rowFin("SMC_SLNO") = dr("SMC_SLNO")
                            tbFinal.Rows.Add(rowFin)
                        End If
                    Else
                        rowFin("BmcSlno") = dr("BMC_SLNO")
                        rowFin("BmcCnt") = dr("BMC_CNT")
                        rowFin("BmNo") = dr("BM_NO")
                        rowFin("PdCode") = dr("pd_code")
                        rowFin("PdSubCode") = dr("TSC_PDCODESUB")
                        rowFin("REPTYPE") = dr("PDC_TESTREPTYPE")
                        rowFin("PGCODE") = dr("PG_CODE")
                        rowFin("SMC_SLNO") = dr("SMC_SLNO")
                        tbFinal.Rows.Add(rowFin)
                    End If
                End If
            Next
            If tbFinal.Rows.Count > 0 Then
                Dim sVS As String = ""
                Dim sMode As String = ""
                sMode = "P"
                sVS = "ResultPrintPreview.aspx?Page=ResultPreview"
                ' The preview URL adds PrintStat=N and Mode=P on top of the page name, which sets
                ' it apart from the print URL built in btnPrint_ServerClick.
                sVS += "&PrintStat=N&Mode=" & sMode
                ' The list goes into the same session key that btnPrint_ServerClick uses, so the
                ' most recent action decides what the preview page reads.
                Session("PrintData") = tbFinal
                genfun.RunScript(Me, "PrintPreview('" & sVS & "');", False)
            Else
                genfun.RunScript(Me, "ShowError('Warning','No result found ');", False)
                Exit Try
            End If
        Catch ex As Exception
            genfun.RunScript(Me, "ShowError('Warning','Failed to load previous result ');", False)
            genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
End Class
