Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class labresult_resultsemenanalysis_aspx
    Inherits LabResult_ResultSemenAnalysis
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/LabResult/ResultSemenAnalysis.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/LabResult/ResultSemenAnalysis.aspx"
            dependencies(1) = "~/LabResult/ResultSemenAnalysis.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlMeta
        Dim ctrl As New HtmlMeta()
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("http-equiv", "Content-Type")
        ctrl.Content = "text/html; charset=utf-8"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlTitle
        Dim ctrl As New HtmlTitle()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Lab Result Entry :: Semen Analysis"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../css/EMRStyle.css"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../css/EMRPatientRecord.css"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../css/NSStyle.css"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../CSS/jquery.datetimepicker.css"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        Dim ctrl As New HtmlHead("head")
        Me.Head1 = ctrl
        ctrl.ID = "Head1"
        Dim meta As HtmlMeta = Me.__BuildControl__control2()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(meta)
        Dim pageTitle As HtmlTitle = Me.__BuildControl__control3()
        parser.AddParsedSubObject(pageTitle)
        Dim styleLink As HtmlLink = Me.__BuildControl__control4()
        parser.AddParsedSubObject(styleLink)
        Dim patientRecordLink As HtmlLink = Me.__BuildControl__control5()
        parser.AddParsedSubObject(patientRecordLink)
        Dim nsStyleLink As HtmlLink = Me.__BuildControl__control6()
        parser.AddParsedSubObject(nsStyleLink)
        Dim jqueryUiLink As HtmlLink = Me.__BuildControl__control7()
        parser.AddParsedSubObject(jqueryUiLink)
        Dim dateTimePickerLink As HtmlLink = Me.__BuildControl__control8()
        parser.AddParsedSubObject(dateTimePickerLink)
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderHead1))
        Return ctrl
    End Function

    Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        parameterContainer.Controls(0).RenderControl(__w)
        parameterContainer.Controls(1).RenderControl(__w)
        parameterContainer.Controls(2).RenderControl(__w)
        parameterContainer.Controls(3).RenderControl(__w)
        parameterContainer.Controls(4).RenderControl(__w)
        parameterContainer.Controls(5).RenderControl(__w)
        parameterContainer.Controls(6).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 0, 18092, True)
        __w.Write(Me.btnclose.ClientID)
        Me.WriteUTF8ResourceString(__w, 18092, 4834, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim ctrl As New ScriptManager()
        Me.ScriptManager1 = ctrl
        ctrl.ID = "ScriptManager1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLoadMessage() As UpdateProgress
        Dim ctrl As New UpdateProgress()
        Me.divLoadMessage = ctrl
        ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
        ctrl.ID = "divLoadMessage"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivPtId() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivPtId = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivPtId"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnPatientNo() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnPatientNo = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnPatientNo"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivPtName() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivPtName = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivPtName"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivPtAge() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivPtAge = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivPtAge"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivLgnd() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divLgnd = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "divLgnd"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "border: none; ")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivDoctor() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivDoctor = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivDoctor"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnDoctorCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnDoctorCode = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnDoctorCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnHospitalCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnHospitalCode = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnHospitalCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivBillNo() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivBillNo = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivBillNo"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnBillBookNo() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnBillBookNo = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnBillBookNo"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnBillNo() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnBillNo = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnBillNo"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlsampleHead() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.sampleHead = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "sampleHead"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                             Sample#" & vbCrLf & "                             "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivSampleNo() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivSampleNo = ctrl
        ctrl.ID = "DivSampleNo"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlsample() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.sample = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "sample"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim sampleNoCtrl As HtmlGenericControl = Me.__BuildControlDivSampleNo()
        parser.AddParsedSubObject(sampleNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnSex() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnSex = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnSex"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnDayAge() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnDayAge = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnDayAge"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnMothAge() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnMothAge = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnMothAge"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnYearAge() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnYearAge = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnYearAge"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivpatType() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivpatType = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivpatType"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                              "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivHospitalClinic() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivHospitalClinic = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivHospitalClinic"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivworkListHead() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivworkListHead = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivworkListHead"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                              WorkList#" & vbCrLf & "                              "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivworkListNo() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivworkListNo = ctrl
        ctrl.ID = "DivworkListNo"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "DivAsTXT")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivworkList() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivworkList = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivworkList"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                              " & vbCrLf & "                                  " & vbCrLf & "                                "))
        Dim workListNoCtrl As HtmlGenericControl = Me.__BuildControlDivworkListNo()
        parser.AddParsedSubObject(workListNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLBLtest() As Label
        Dim ctrl As New Label()
        Me.LBLtest = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 2px;")
        ctrl.ID = "LBLtest"
        ctrl.Text = ""
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtProvDiag() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtProvDiag = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 25
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching clsDictList")
        ctrl.ID = "txtProvDiag"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCollectedat() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtCollectedat = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 10
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching Mandatory")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        ctrl.ID = "txtCollectedat"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtExaminedat() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtExaminedat = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching Mandatory")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        ctrl.ID = "txtExaminedat"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtLabTechnician() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtLabTechnician = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching Mandatory clsDictList")
        ctrl.ID = "txtLabTechnician"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtColor() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtColor = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtColor"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOdour() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtOdour = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtOdour"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtLiquifaction() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtLiquifaction = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtLiquifaction"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtVolume() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtVolume = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtVolume"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtViscosity() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtViscosity = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtViscosity"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtReaction() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtReaction = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtReaction"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtActivelyMotileFirstHR() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtActivelyMotileFirstHR = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%;text-align:right;")
        ctrl.MaxLength = 11
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching numeric")
        ctrl.ID = "txtActivelyMotileFirstHR"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtActivelyMotileSecondHR() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtActivelyMotileSecondHR = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%;text-align:right;")
        ctrl.MaxLength = 11
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching numeric")
        ctrl.ID = "txtActivelyMotileSecondHR"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtModeratelyMotileFirstHR() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtModeratelyMotileFirstHR = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%;text-align:right;")
        ctrl.MaxLength = 11
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching numeric")
        ctrl.ID = "txtModeratelyMotileFirstHR"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtModeratelyMotileSecondHR() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtModeratelyMotileSecondHR = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%;text-align:right;")
        ctrl.MaxLength = 11
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching numeric")
        ctrl.ID = "txtModeratelyMotileSecondHR"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSluggishlyMotileFirstHR() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtSluggishlyMotileFirstHR = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%;text-align:right;")
        ctrl.MaxLength = 11
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching numeric")
        ctrl.ID = "txtSluggishlyMotileFirstHR"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSluggishlyMotileSecondHR() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtSluggishlyMotileSecondHR = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%;text-align:right;")
        ctrl.MaxLength = 11
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching numeric")
        ctrl.ID = "txtSluggishlyMotileSecondHR"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNonMotileFirstHR() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtNonMotileFirstHR = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%;text-align:right;")
        ctrl.MaxLength = 11
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching numeric")
        ctrl.ID = "txtNonMotileFirstHR"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNonMotileSecondHR() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtNonMotileSecondHR = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%;text-align:right;")
        ctrl.MaxLength = 11
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching numeric")
        ctrl.ID = "txtNonMotileSecondHR"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNormalValue() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtNormalValue = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtNormalValue"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNormalRange() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtNormalRange = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%; text-align: center")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtNormalRange"
        ctrl.Value = "80-90%"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOval() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtOval = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtOval"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOvalRange() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtOvalRange = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%; text-align: center")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtOvalRange"
        ctrl.Value = "80-90%"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRound() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRound = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRound"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRoundRange() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRoundRange = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%; text-align: center")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRoundRange"
        ctrl.Value = "80-90%"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAbnormalValue() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAbnormalValue = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtAbnormalValue"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAbnormalRange() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAbnormalRange = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%; text-align: center")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtAbnormalRange"
        ctrl.Value = "10-20%"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDouble() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtDouble = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 89%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtDouble"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtGiantHead() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtGiantHead = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 89%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtGiantHead"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTapering() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtTapering = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 89%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtTapering"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDoubleHead() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtDoubleHead = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 89%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtDoubleHead"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRudimentary() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRudimentary = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 89%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRudimentary"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtMicroHead() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtMicroHead = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 89%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtMicroHead"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtLongNeck() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtLongNeck = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 89%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtLongNeck"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtLongAndBifidTail() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtLongAndBifidTail = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 89%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtLongAndBifidTail"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPusCells() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtPusCells = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtPusCells"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange1PusCells() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange1PusCells = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 10
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange1PusCells"
        ctrl.Value = "HPF"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange2PusCells() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange2PusCells = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange2PusCells"
        ctrl.Value = "3-5 HPF"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRBCs() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRBCs = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRBCs"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange1RBCs() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange1RBCs = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 10
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange1RBCs"
        ctrl.Value = "HPF"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange2RBCs() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange2RBCs = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange2RBCs"
        ctrl.Value = "2-3 HPF"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtParasites() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtParasites = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtParasites"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange1Parasites() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange1Parasites = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 10
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange1Parasites"
        ctrl.Value = "HPF"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange2Parasites() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange2Parasites = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange2Parasites"
        ctrl.Value = "NEG"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtEpithelial() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtEpithelial = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtEpithelial"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange1Epithelial() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange1Epithelial = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 10
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange1Epithelial"
        ctrl.Value = "HPF"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange2Epithelial() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange2Epithelial = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange2Epithelial"
        ctrl.Value = "2-3 HPF"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtImmature() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtImmature = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtImmature"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtApproxSpermCount() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtApproxSpermCount = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtApproxSpermCount"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange1ApproxSpermCount() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange1ApproxSpermCount = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 10
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange1ApproxSpermCount"
        ctrl.Value = "millions/ml"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange2ApproxSpermCount() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange2ApproxSpermCount = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange2ApproxSpermCount"
        ctrl.Value = "80-120 millions/ml"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAbsoluteSpermCount() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAbsoluteSpermCount = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching NoVal ")
        ctrl.ID = "txtAbsoluteSpermCount"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange1AbsoluteSpermCount() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange1AbsoluteSpermCount = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 10
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange1AbsoluteSpermCount"
        ctrl.Value = "millions/ml"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange2AbsoluteSpermCount() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange2AbsoluteSpermCount = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange2AbsoluteSpermCount"
        ctrl.Value = "H.O.S <60%> 60%"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtFructoseEstimation() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtFructoseEstimation = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtFructoseEstimation"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRange2FructoseEstimation() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtRange2FructoseEstimation = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtRange2FructoseEstimation"
        ctrl.Value = "175-250 mg/dl"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSpermAuglutination() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtSpermAuglutination = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 20
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtSpermAuglutination"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSpermAuglutinationRange() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtSpermAuglutinationRange = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
        ctrl.MaxLength = 15
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        ctrl.ID = "txtSpermAuglutinationRange"
        ctrl.Value = "(Neg) (Pos)"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtComments() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        Me.txtComments = ctrl
        ctrl.TemplateControl = Me
        ctrl.Name = "txtComments"
        ctrl.ID = "txtComments"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("maxlength", "500")
        ctrl.Cols = 20
        ctrl.Rows = 3
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtClinicalDetails() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        Me.txtClinicalDetails = ctrl
        ctrl.TemplateControl = Me
        ctrl.Name = "txtClinicalDetails"
        ctrl.ID = "txtClinicalDetails"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("maxlength", "250")
        ctrl.Cols = 20
        ctrl.Rows = 3
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkHideResult() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkHideResult = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkHideResult"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkProvisionalResult() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkProvisionalResult = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkProvisionalResult"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "blockswitching ")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnViewpreResult() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btnViewpreResult = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnViewpreResult"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px;height:30px;")
        ctrl.Value = "View Previous"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("title", "Click Here To View previous entered result in  same bill")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSave() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btnSave = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnSave"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px;height:30px;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("accesskey", "S")
        ctrl.Value = "Save [Alt+S]"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("title", "Save Result")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton eventSave")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnPrint() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btnPrint = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px;height:30px;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("accesskey", "P")
        ctrl.ID = "btnPrint"
        ctrl.Value = "Print[Alt+P]"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("title", "Print Result")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton eventPreview")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnclose() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btnclose = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnclose"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px;height:30px;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("accesskey", "O")
        ctrl.Value = "Close[Alt+O]"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("title", "Close Window")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton eventNew")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnAntibioticSearch() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btnAntibioticSearch = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnAntibioticSearch"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnListAntibiotics() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btnListAntibiotics = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnListAntibiotics"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnCurrentTab() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnCurrentTab = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnCurrentTab"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnLabTechName() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnLabTechName = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnLabTechName"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnLabTechCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnLabTechCode = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnLabTechCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnOutletCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnOutletCode = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnOutletCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnRequiredAction() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnRequiredAction = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnRequiredAction"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnUserCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnUserCode = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnUserCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTestGroup() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnTestGroup = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTestGroup"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTestCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnTestCode = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTestCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnExistingSerial() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnExistingSerial = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnExistingSerial"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnBilledDate() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnBilledDate = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnBilledDate"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnTempSave() As HtmlInputSubmit
        Dim ctrl As New HtmlInputSubmit()
        Me.btnTempSave = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "btnTempSave"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;display :none ")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22926, 929, True))
        Dim divPtIdCtrl As HtmlGenericControl = Me.__BuildControlDivPtId()
        parser.AddParsedSubObject(divPtIdCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hdnPatientNoCtrl As HtmlInputHidden = Me.__BuildControlhdnPatientNo()
        parser.AddParsedSubObject(hdnPatientNoCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23855, 299, True))
        Dim divPtNameCtrl As HtmlGenericControl = Me.__BuildControlDivPtName()
        parser.AddParsedSubObject(divPtNameCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24154, 267, True))
        Dim divPtAgeCtrl As HtmlGenericControl = Me.__BuildControlDivPtAge()
        parser.AddParsedSubObject(divPtAgeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
        Dim divLgndCtrl As HtmlGenericControl = Me.__BuildControldivLgnd()
        parser.AddParsedSubObject(divLgndCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24421, 355, True))
        Dim divDoctorCtrl As HtmlGenericControl = Me.__BuildControlDivDoctor()
        parser.AddParsedSubObject(divDoctorCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hdnDoctorCodeCtrl As HtmlInputHidden = Me.__BuildControlhdnDoctorCode()
        parser.AddParsedSubObject(hdnDoctorCodeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hdnHospitalCodeCtrl As HtmlInputHidden = Me.__BuildControlhdnHospitalCode()
        parser.AddParsedSubObject(hdnHospitalCodeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24776, 262, True))
        Dim divBillNoCtrl As HtmlGenericControl = Me.__BuildControlDivBillNo()
        parser.AddParsedSubObject(divBillNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hdnBillBookNoCtrl As HtmlInputHidden = Me.__BuildControlhdnBillBookNo()
        parser.AddParsedSubObject(hdnBillBookNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hdnBillNoCtrl As HtmlInputHidden = Me.__BuildControlhdnBillNo()
        parser.AddParsedSubObject(hdnBillNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                             " & vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                            "))
        Dim sampleHeadCtrl As HtmlGenericControl = Me.__BuildControlsampleHead()
        parser.AddParsedSubObject(sampleHeadCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td >" & vbCrLf & "                     " & vbCrLf & "                          "))
        Dim sampleCtrl As HtmlGenericControl = Me.__BuildControlsample()
        parser.AddParsedSubObject(sampleCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                 " & vbCrLf & "                                "))
        Dim hdnSexCtrl As HtmlInputHidden = Me.__BuildControlhdnSex()
        parser.AddParsedSubObject(hdnSexCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hdnDayAgeCtrl As HtmlInputHidden = Me.__BuildControlhdnDayAge()
        parser.AddParsedSubObject(hdnDayAgeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hdnMothAgeCtrl As HtmlInputHidden = Me.__BuildControlhdnMothAge()
        parser.AddParsedSubObject(hdnMothAgeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hdnYearAgeCtrl As HtmlInputHidden = Me.__BuildControlhdnYearAge()
        parser.AddParsedSubObject(hdnYearAgeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                           " & vbCrLf & "                          " & vbCrLf & "                            <td>" & vbCrLf & "                                 "))
        Dim divPatTypeCtrl As HtmlGenericControl = Me.__BuildControlDivpatType()
        parser.AddParsedSubObject(divPatTypeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25038, 342, True))
        Dim divHospitalClinicCtrl As HtmlGenericControl = Me.__BuildControlDivHospitalClinic()
        parser.AddParsedSubObject(divHospitalClinicCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                " & vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                            "))
        Dim divWorkListHeadCtrl As HtmlGenericControl = Me.__BuildControlDivworkListHead()
        parser.AddParsedSubObject(divWorkListHeadCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim divWorkListCtrl As HtmlGenericControl = Me.__BuildControlDivworkList()
        parser.AddParsedSubObject(divWorkListCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25380, 1084, True))
        Dim lblTestCtrl As Label = Me.__BuildControlLBLtest()
        parser.AddParsedSubObject(lblTestCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26464, 493, True))
        Dim provDiagCtrl As HtmlInputText = Me.__BuildControltxtProvDiag()
        parser.AddParsedSubObject(provDiagCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26957, 806, True))
        Dim collectedAtCtrl As HtmlInputText = Me.__BuildControltxtCollectedat()
        parser.AddParsedSubObject(collectedAtCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27763, 444, True))
        Dim examinedAtCtrl As HtmlInputText = Me.__BuildControltxtExaminedat()
        parser.AddParsedSubObject(examinedAtCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28207, 446, True))
        Dim labTechnicianCtrl As HtmlInputText = Me.__BuildControltxtLabTechnician()
        parser.AddParsedSubObject(labTechnicianCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28653, 1110, True))
        Dim colorCtrl As HtmlInputText = Me.__BuildControltxtColor()
        parser.AddParsedSubObject(colorCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29763, 284, True))
        Dim odourCtrl As HtmlInputText = Me.__BuildControltxtOdour()
        parser.AddParsedSubObject(odourCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30047, 291, True))
        Dim liquifactionCtrl As HtmlInputText = Me.__BuildControltxtLiquifaction()
        parser.AddParsedSubObject(liquifactionCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30338, 285, True))
        Dim volumeCtrl As HtmlInputText = Me.__BuildControltxtVolume()
        parser.AddParsedSubObject(volumeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30623, 288, True))
        Dim viscosityCtrl As HtmlInputText = Me.__BuildControltxtViscosity()
        parser.AddParsedSubObject(viscosityCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30911, 287, True))
        Dim reactionCtrl As HtmlInputText = Me.__BuildControltxtReaction()
        parser.AddParsedSubObject(reactionCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31198, 3321, True))
        Dim activelyMotileFirstCtrl As HtmlInputText = Me.__BuildControltxtActivelyMotileFirstHR()
        parser.AddParsedSubObject(activelyMotileFirstCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34519, 278, True))
        Dim activelyMotileSecondCtrl As HtmlInputText = Me.__BuildControltxtActivelyMotileSecondHR()
        parser.AddParsedSubObject(activelyMotileSecondCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34797, 660, True))
        Dim moderatelyMotileFirstCtrl As HtmlInputText = Me.__BuildControltxtModeratelyMotileFirstHR()
        parser.AddParsedSubObject(moderatelyMotileFirstCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(35457, 278, True))
        Dim moderatelyMotileSecondCtrl As HtmlInputText = Me.__BuildControltxtModeratelyMotileSecondHR()
        parser.AddParsedSubObject(moderatelyMotileSecondCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(35735, 619, True))
        Dim sluggishlyMotileFirstCtrl As HtmlInputText = Me.__BuildControltxtSluggishlyMotileFirstHR()
        parser.AddParsedSubObject(sluggishlyMotileFirstCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36354, 258, True))
        Dim sluggishlyMotileSecondCtrl As HtmlInputText = Me.__BuildControltxtSluggishlyMotileSecondHR()
        parser.AddParsedSubObject(sluggishlyMotileSecondCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36612, 612, True))
        Dim nonMotileFirstCtrl As HtmlInputText = Me.__BuildControltxtNonMotileFirstHR()
        parser.AddParsedSubObject(nonMotileFirstCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37224, 258, True))
        Dim nonMotileSecondCtrl As HtmlInputText = Me.__BuildControltxtNonMotileSecondHR()
        parser.AddParsedSubObject(nonMotileSecondCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37482, 2723, True))
        Dim normalValueCtrl As HtmlInputText = Me.__BuildControltxtNormalValue()
        parser.AddParsedSubObject(normalValueCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td style=""width: 22%;"">" & vbCrLf & "                                                                    "))
        Dim normalRangeCtrl As HtmlInputText = Me.__BuildControltxtNormalRange()
        parser.AddParsedSubObject(normalRangeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(40205, 588, True))
        Dim ovalCtrl As HtmlInputText = Me.__BuildControltxtOval()
        parser.AddParsedSubObject(ovalCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td style=""width: 22%;"">" & vbCrLf & "                                                                    "))
        Dim ovalRangeCtrl As HtmlInputText = Me.__BuildControltxtOvalRange()
        parser.AddParsedSubObject(ovalRangeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(40793, 589, True))
        Dim roundCtrl As HtmlInputText = Me.__BuildControltxtRound()
        parser.AddParsedSubObject(roundCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td style=""width: 22%;"">" & vbCrLf & "                                                                    "))
        Dim roundRangeCtrl As HtmlInputText = Me.__BuildControltxtRoundRange()
        parser.AddParsedSubObject(roundRangeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41382, 610, True))
        Dim abnormalValueCtrl As HtmlInputText = Me.__BuildControltxtAbnormalValue()
        parser.AddParsedSubObject(abnormalValueCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td style=""width: 22%;"">" & vbCrLf & "                                                                    "))
        Dim abnormalRangeCtrl As HtmlInputText = Me.__BuildControltxtAbnormalRange()
        parser.AddParsedSubObject(abnormalRangeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41992, 602, True))
        Dim doubleCtrl As HtmlInputText = Me.__BuildControltxtDouble()
        parser.AddParsedSubObject(doubleCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(42594, 606, True))
        Dim giantHeadCtrl As HtmlInputText = Me.__BuildControltxtGiantHead()
        parser.AddParsedSubObject(giantHeadCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43200, 604, True))
        Dim taperingCtrl As HtmlInputText = Me.__BuildControltxtTapering()
        parser.AddParsedSubObject(taperingCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43804, 607, True))
        Dim doubleHeadCtrl As HtmlInputText = Me.__BuildControltxtDoubleHead()
        parser.AddParsedSubObject(doubleHeadCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44411, 608, True))
        Dim rudimentaryCtrl As HtmlInputText = Me.__BuildControltxtRudimentary()
        parser.AddParsedSubObject(rudimentaryCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45019, 606, True))
        Dim microHeadCtrl As HtmlInputText = Me.__BuildControltxtMicroHead()
        parser.AddParsedSubObject(microHeadCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45625, 605, True))
        Dim longNeckCtrl As HtmlInputText = Me.__BuildControltxtLongNeck()
        parser.AddParsedSubObject(longNeckCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46230, 613, True))
        Dim longAndBifidTailCtrl As HtmlInputText = Me.__BuildControltxtLongAndBifidTail()
        parser.AddParsedSubObject(longAndBifidTailCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46843, 2147, True))
        Dim pusCellsCtrl As HtmlInputText = Me.__BuildControltxtPusCells()
        parser.AddParsedSubObject(pusCellsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range1PusCellsCtrl As HtmlInputText = Me.__BuildControltxtRange1PusCells()
        parser.AddParsedSubObject(range1PusCellsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range2PusCellsCtrl As HtmlInputText = Me.__BuildControltxtRange2PusCells()
        parser.AddParsedSubObject(range2PusCellsCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48990, 482, True))
        Dim rbcsCtrl As HtmlInputText = Me.__BuildControltxtRBCs()
        parser.AddParsedSubObject(rbcsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range1RbcsCtrl As HtmlInputText = Me.__BuildControltxtRange1RBCs()
        parser.AddParsedSubObject(range1RbcsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range2RbcsCtrl As HtmlInputText = Me.__BuildControltxtRange2RBCs()
        parser.AddParsedSubObject(range2RbcsCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49472, 487, True))
        Dim parasitesCtrl As HtmlInputText = Me.__BuildControltxtParasites()
        parser.AddParsedSubObject(parasitesCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range1ParasitesCtrl As HtmlInputText = Me.__BuildControltxtRange1Parasites()
        parser.AddParsedSubObject(range1ParasitesCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range2ParasitesCtrl As HtmlInputText = Me.__BuildControltxtRange2Parasites()
        parser.AddParsedSubObject(range2ParasitesCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49959, 494, True))
        Dim epithelialCtrl As HtmlInputText = Me.__BuildControltxtEpithelial()
        parser.AddParsedSubObject(epithelialCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range1EpithelialCtrl As HtmlInputText = Me.__BuildControltxtRange1Epithelial()
        parser.AddParsedSubObject(range1EpithelialCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range2EpithelialCtrl As HtmlInputText = Me.__BuildControltxtRange2Epithelial()
        parser.AddParsedSubObject(range2EpithelialCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50453, 492, True))
        Dim immatureCtrl As HtmlInputText = Me.__BuildControltxtImmature()
        parser.AddParsedSubObject(immatureCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50945, 768, True))
        Dim approxSpermCountCtrl As HtmlInputText = Me.__BuildControltxtApproxSpermCount()
        parser.AddParsedSubObject(approxSpermCountCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range1ApproxSpermCountCtrl As HtmlInputText = Me.__BuildControltxtRange1ApproxSpermCount()
        parser.AddParsedSubObject(range1ApproxSpermCountCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range2ApproxSpermCountCtrl As HtmlInputText = Me.__BuildControltxtRange2ApproxSpermCount()
        parser.AddParsedSubObject(range2ApproxSpermCountCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51713, 498, True))
        Dim absoluteSpermCountCtrl As HtmlInputText = Me.__BuildControltxtAbsoluteSpermCount()
        parser.AddParsedSubObject(absoluteSpermCountCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range1AbsoluteSpermCountCtrl As HtmlInputText = Me.__BuildControltxtRange1AbsoluteSpermCount()
        parser.AddParsedSubObject(range1AbsoluteSpermCountCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim range2AbsoluteSpermCountCtrl As HtmlInputText = Me.__BuildControltxtRange2AbsoluteSpermCount()
        parser.AddParsedSubObject(range2AbsoluteSpermCountCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(52211, 497, True))
        Dim fructoseEstimationCtrl As HtmlInputText = Me.__BuildControltxtFructoseEstimation()
        parser.AddParsedSubObject(fructoseEstimationCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(52708, 292, True))
        Dim range2FructoseEstimationCtrl As HtmlInputText = Me.__BuildControltxtRange2FructoseEstimation()
        parser.AddParsedSubObject(range2FructoseEstimationCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(53000, 497, True))
        Dim spermAuglutinationCtrl As HtmlInputText = Me.__BuildControltxtSpermAuglutination()
        parser.AddParsedSubObject(spermAuglutinationCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(53497, 292, True))
        Dim spermAuglutinationRangeCtrl As HtmlInputText = Me.__BuildControltxtSpermAuglutinationRange()
        parser.AddParsedSubObject(spermAuglutinationRangeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(53789, 566, True))
        Dim commentsCtrl As HtmlTextArea = Me.__BuildControltxtComments()
        parser.AddParsedSubObject(commentsCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(54355, 527, True))
        Dim clinicalDetailsCtrl As HtmlTextArea = Me.__BuildControltxtClinicalDetails()
        parser.AddParsedSubObject(clinicalDetailsCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(54882, 1073, True))
        Dim hideResultCtrl As HtmlInputCheckBox = Me.__BuildControlchkHideResult()
        parser.AddParsedSubObject(hideResultCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <label style=""font-weight: bold; cursor: pointer;"" for=""chkHideResult"">" & vbCrLf & "                            Hide Result</label>" & vbCrLf & "                        "))
        Dim provisionalResultCtrl As HtmlInputCheckBox = Me.__BuildControlchkProvisionalResult()
        parser.AddParsedSubObject(provisionalResultCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(55955, 438, True))
        Dim viewPreviousCtrl As HtmlInputButton = Me.__BuildControlbtnViewpreResult()
        parser.AddParsedSubObject(viewPreviousCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                               "))
        Dim saveCtrl As HtmlInputButton = Me.__BuildControlbtnSave()
        parser.AddParsedSubObject(saveCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                 "))
        Dim printCtrl As HtmlInputButton = Me.__BuildControlbtnPrint()
        parser.AddParsedSubObject(printCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                       "))
        Dim closeCtrl As HtmlInputButton = Me.__BuildControlbtnclose()
        parser.AddParsedSubObject(closeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim antibioticSearchCtrl As HtmlInputButton = Me.__BuildControlbtnAntibioticSearch()
        parser.AddParsedSubObject(antibioticSearchCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim listAntibioticsCtrl As HtmlInputButton = Me.__BuildControlbtnListAntibiotics()
        parser.AddParsedSubObject(listAntibioticsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hdnCurrentTabCtrl As HtmlInputHidden = Me.__BuildControlhdnCurrentTab()
        parser.AddParsedSubObject(hdnCurrentTabCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hdnLabTechNameCtrl As HtmlInputHidden = Me.__BuildControlhdnLabTechName()
        parser.AddParsedSubObject(hdnLabTechNameCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hdnLabTechCodeCtrl As HtmlInputHidden = Me.__BuildControlhdnLabTechCode()
        parser.AddParsedSubObject(hdnLabTechCodeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hdnOutletCodeCtrl As HtmlInputHidden = Me.__BuildControlhdnOutletCode()
        parser.AddParsedSubObject(hdnOutletCodeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hdnRequiredActionCtrl As HtmlInputHidden = Me.__BuildControlhdnRequiredAction()
        parser.AddParsedSubObject(hdnRequiredActionCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hdnUserCodeCtrl As HtmlInputHidden = Me.__BuildControlhdnUserCode()
        parser.AddParsedSubObject(hdnUserCodeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hdnTestGroupCtrl As HtmlInputHidden = Me.__BuildControlhdnTestGroup()
        parser.AddParsedSubObject(hdnTestGroupCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hdnTestCodeCtrl As HtmlInputHidden = Me.__BuildControlhdnTestCode()
        parser.AddParsedSubObject(hdnTestCodeCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hdnExistingSerialCtrl As HtmlInputHidden = Me.__BuildControlhdnExistingSerial()
        parser.AddParsedSubObject(hdnExistingSerialCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hdnBilledDateCtrl As HtmlInputHidden = Me.__BuildControlhdnBilledDate()
        parser.AddParsedSubObject(hdnBilledDateCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                " & vbCrLf & "                            "))
        Dim tempSaveCtrl As HtmlInputSubmit = Me.__BuildControlbtnTempSave()
        parser.AddParsedSubObject(tempSaveCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & vbCrLf & vbCrLf & "                      " & vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "           " & vbCrLf & "        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlupdMessage() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        Me.updMessage = ctrl
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
        ctrl.ID = "updMessage"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlREurineMicroscopy() As HtmlForm
        Dim ctrl As New HtmlForm()
        Me.REurineMicroscopy = ctrl
        ctrl.ID = "REurineMicroscopy"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Dim scriptManagerCtrl As ScriptManager = Me.__BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManagerCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "     "))
        Dim loadMessageCtrl As UpdateProgress = Me.__BuildControldivLoadMessage()
        parser.AddParsedSubObject(loadMessageCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & "    "))
        Dim messagePanelCtrl As UpdatePanel = Me.__BuildControlupdMessage()
        parser.AddParsedSubObject(messagePanelCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As labresult_resultsemenanalysis_aspx)
        Me.InitializeCulture()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        Dim headCtrl As HtmlHead = Me.__BuildControlHead1()
        parser.AddParsedSubObject(headCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        Dim formCtrl As HtmlForm = Me.__BuildControlREurineMicroscopy()
        parser.AddParsedSubObject(formCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1062577804
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
