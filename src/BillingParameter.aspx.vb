' Shows the billing parameters of the current outlet's bill counter and saves the user's edits. On
' the first request, Page_Load binds the drop-down lists and then calls LoadParamDetails.
' LoadParamDetails looks up the counter code for the session's outlet and copies one parameter row
' and one counter-details row into the controls. It keeps that code in a hidden field for later
' postbacks. btnSave_Click reads the controls back, turns check boxes into Y or N flags and
' numeric boxes into numbers, and hands four objects to SaveBillingParameter in a single call.
' CheckLongLogoVisibility shows or hides the long-logo cells from the bill format and the
' partial-payment box, both on load and when either changes.
Imports System.Web
Imports System.Web.Script.Services
Imports System.Web.Script.Serialization
Imports System.Web.UI
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core

Public Class Billing_BillingParameter
    Inherits System.Web.UI.Page

    Protected WithEvents divPatientTitle As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager
    Protected WithEvents txtDescription As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' Holds the bill counter code found on the first load. A hidden input posts back with the
    ''' form, so btnSave_Click saves to the same record the user was shown. It stays blank if
    ''' LoadParamDetails found no counter for the outlet.
    ''' </summary>
    Protected WithEvents hidBcCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtShName As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAddress1 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAddress2 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAddress3 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAddress4 As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtOutlet As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' The outlet and item category each have a text box showing the description and a hidden input
    ''' holding the code. btnSave_Click reads only the hidden codes, so the description boxes are
    ''' display only.
    ''' </summary>
    Protected WithEvents hidOutlet As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtItemCategory As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidItemCategory As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents ddlBillFormat As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents txtBillFWSkip As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtBillBWSkip As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents ddlAdvFormat As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents txtAdvFWSkip As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAdvBWSkip As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' These HtmlInputCheckBox fields map to stored flag columns. LoadParamDetails ticks one only
    ''' when its column holds Y, and btnSave_Click writes Y when it is ticked and N otherwise.
    ''' </summary>
    Protected WithEvents chkPrepritnt As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkColorpritnt As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents ddlStatus As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents ddlPendRefReq As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents ddlNonRegisterd As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents txtWebPath As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents chkPttype As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    ''' <summary>
    ''' Table cells around the long-logo option, shown or hidden together by
    ''' CheckLongLogoVisibility. While Visible is False, ASP.NET does not render them at all.
    ''' </summary>
    Protected WithEvents tbLong1 As Global.System.Web.UI.HtmlControls.HtmlTableCell
    Protected WithEvents chkLongLogo As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents tbLong2 As Global.System.Web.UI.HtmlControls.HtmlTableCell
    Protected WithEvents ddlBillGenrnBased As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents chkSepCashCounter As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkCash As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkOpcredit As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkCredit As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkInpatient As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkComp As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents ddlBillNoType As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents txtCashBill As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtCashRefund As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtCreditBill As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtCreditRefund As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtCompBill As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtCompRefund As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtInBill As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtInRefund As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents ddlLabOutlet As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents ddlRdOutlet As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents chkReturn As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtStartDate As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents chkIPRateEdit As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtDecimal As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtCrround As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents ddlIpPayment As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents txtCINNo As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' Unlike the other check boxes, this one is a server CheckBox that can raise CheckedChanged.
    ''' ddlBillFormat_SelectedIndexChanged also handles that event, so the long-logo cells follow
    ''' this box.
    ''' </summary>
    Protected WithEvents chkPartialPayment As Global.System.Web.UI.WebControls.CheckBox
    Protected WithEvents ddlOpCounter As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents ddlIpCounter As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents chkNameEditing As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkDisableAmount As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkCategorySelection As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkOutletWiseItem As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkSchProcedureOnly As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkSchProcedureName As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkDisAuthority As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkDisCategory As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkAdvance As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkBillGenern As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkAutoPackage As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkTokanAvail As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chktokenNoGenrn As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents ChkBlckRefund As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents ChkBlockcrbillnonregpat As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents ddlAliasEntry As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents DrpPendReq As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents chkRateEdit As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents tab_2_contents As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents btnSave As Global.System.Web.UI.WebControls.Button
    Protected WithEvents Div1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents UpdatePanel1 As Global.System.Web.UI.UpdatePanel
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' Shared helper used for the session check, client scripts, date conversion and log writes.
    ''' </summary>
    Private _genfun As New GenFunction
    ''' <summary>
    ''' Business layer behind the lookup queries and the save.
    ''' </summary>
    Private _billingBLL As New BillingBLL
    ''' <summary>
    ''' Scratch table reused by BindAllDropDowns and LoadParamDetails; each query replaces it, so
    ''' after a query it holds that query's result. LoadParamDetails calls Clear on it first, which
    ''' needs BindAllDropDowns to have assigned it.
    ''' </summary>
    Private _dtItems As DataTable
    Private _appSetting As New Cylaza.Mediware.CAS.SqlDataLayer.AppSettings


    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' The session check runs before any Session value is read by the methods below.
            _genfun.CheckSession()
            ' Registered on every request, postbacks included, because it sits outside the
            ' IsPostBack test, so the date picker is set up again after each round trip.
            _genfun.RunScript(Me, "datepicker();", True)
            ' Lists and values load only on the first request. On a postback the controls keep the
            ' user's edits, which btnSave_Click then reads; reloading here would overwrite them,
            ' since Load runs before the click handler.
            If Not IsPostBack Then
                ' The lists must be bound before LoadParamDetails sets SelectedValue on them, and
                ' LoadParamDetails also needs the table this call leaves in _dtItems.
                BindAllDropDowns()
                LoadParamDetails()
            End If
        Catch ex As Exception
            ' Exceptions are logged with the method name and the requested URL, and the page shows
            ' no message. The other catch blocks in this class do the same, except Save's, which
            ' also shows the failure text.
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Protected Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The values are split over four objects: bill counter parameters, hospital settings,
        ' partial-payment counters and multi-hospital settings, matching the four arguments of
        ' SaveBillingParameter.
        Dim Bparam As New BillingParamDto
        Dim Hospital As New HospitalDto
        Dim counter As New BlCounterDto
        Dim MultiHospital As New MultiHospitalDto
        Dim Varstartdate As Date

        Try
            ' The record key comes from the hidden field filled on first load, not from the
            ' session, so the save targets the row that was displayed.
            Bparam.Bc_Code = hidBcCode.Value
            Bparam.Cn_Code = Session("CounterCode")
            ' If HoCode is missing from the session, ToString throws here and the catch reports
            ' the save as failed.
            Bparam.Mh_Code = Session("HoCode").ToString
            ' Single quotes are stripped from the free-text values, so St. John's Road is saved as
            ' St. Johns Road.
            Bparam.Bcc_Desc = txtDescription.Value.Replace("'", "")
            Bparam.Bcc_Alias = txtShName.Value.Replace("'", "")
            Bparam.Bcc_Add1 = txtAddress1.Value.Replace("'", "")
            Bparam.Bcc_Add2 = txtAddress2.Value.Replace("'", "")
            Bparam.Bcc_Add3 = txtAddress3.Value.Replace("'", "")
            Bparam.Bcc_Add4 = txtAddress4.Value.Replace("'", "")
            Bparam.Ou_Code = hidOutlet.Value.Replace("'", "")
            Bparam.Mc_Code = hidItemCategory.Value.Replace("'", "")
            Bparam.Bcc_Billform = ddlBillFormat.SelectedValue
            ' Val reads the leading number and ignores the rest: 12 gives 12, 12a gives 12, and an
            ' empty box or abc gives 0. A blank skip box is therefore saved as 0, which
            ' LoadParamDetails shows as blank again.
            Bparam.Bcn_For = Val(txtBillFWSkip.Value.Replace("'", ""))
            Bparam.Bcn_Back = Val(txtBillBWSkip.Value.Replace("'", ""))
            ' CType needs a numeric selected value; anything else throws, and the catch reports
            ' the save as failed.
            Bparam.Bcn_Advform = CType(ddlAdvFormat.SelectedValue, Integer)
            Bparam.Bcn_Advfor = Val(txtAdvFWSkip.Value.Replace("'", ""))
            Bparam.Bcn_Advbak = Val(txtAdvBWSkip.Value.Replace("'", ""))
            ' Each check box becomes Y when ticked and N otherwise. IIf evaluates both branches,
            ' which does nothing here because both are constants.
            Bparam.Bcn_Preprint = IIf(chkPrepritnt.Checked, "Y", "N")
            Bparam.Bcc_Colorprint = IIf(chkColorpritnt.Checked, "Y", "N")
            Bparam.Bcc_Status = ddlStatus.SelectedValue
            Bparam.Bcc_Refundrequest_Req = ddlPendRefReq.SelectedValue
            Bparam.Bcc_Samepttypebill = IIf(chkPttype.Checked, "Y", "N")
            ' Drop-down choices are saved as the selected item's value text, with no conversion.
            Bparam.Blc_Billno = ddlBillGenrnBased.SelectedValue
            Bparam.Bcc_Sep_Cashcollection = IIf(chkSepCashCounter.Checked, "Y", "N")
            Bparam.Bcc_Cashtype = IIf(chkCash.Checked, "Y", "N")
            Bparam.Bcc_Opcredittype = IIf(chkOpcredit.Checked, "Y", "N")
            Bparam.Bcc_Credittype = IIf(chkCredit.Checked, "Y", "N")
            Bparam.Bcc_Ipcredittype = IIf(chkInpatient.Checked, "Y", "N")
            Bparam.Bcc_Complitype = IIf(chkComp.Checked, "Y", "N")
            Bparam.Bcc_Bilsep = ddlBillNoType.SelectedValue
            ' The bill and refund numbers for each bill type follow the same Val rule, so an empty
            ' box is saved as 0.
            Bparam.Bcn_Cash = Val(txtCashBill.Value.Replace("'", ""))
            Bparam.Bcn_Refcash = Val(txtCashRefund.Value.Replace("'", ""))
            Bparam.Bcn_Credit = Val(txtCreditBill.Value.Replace("'", ""))
            Bparam.Bcn_Refcredit = Val(txtCreditRefund.Value.Replace("'", ""))
            Bparam.Bcn_Compli = Val(txtCompBill.Value.Replace("'", ""))
            Bparam.Bcn_Refcompli = Val(txtCompRefund.Value.Replace("'", ""))
            Bparam.Bcn_Inpat = Val(txtInBill.Value.Replace("'", ""))
            Bparam.Bcn_Refinpat = Val(txtInRefund.Value.Replace("'", ""))
            ' The box holds dd/MM/yyyy text, the same pattern LoadParamDetails uses when filling
            ' it, so a loaded date is read back in the form it was written. An empty box sends
            ' Nothing instead.
            If txtStartDate.Value <> "" Then
                _genfun.ConvertToDate(txtStartDate.Value, Varstartdate, "dd/MM/yyyy")
                Bparam.Bcd_Stockdate = Varstartdate
            Else : Bparam.Bcd_Stockdate = Nothing
            End If
            Bparam.Bcc_Iprate = IIf(chkIPRateEdit.Checked, "Y", "N")
            ' An empty box is saved as 0. Any other text is passed to the property as it stands,
            ' without Val or quote stripping.
            Bparam.Bcn_Netdecround = IIf(txtDecimal.Value = "", 0, txtDecimal.Value)
            Bparam.Bcc_Inpat_Defpaymode = ddlIpPayment.SelectedValue
            Bparam.Bcc_Nameedit = IIf(chkNameEditing.Checked, "Y", "N")
            Bparam.Bcc_Diableallratefield = IIf(chkDisableAmount.Checked, "Y", "N")
            Bparam.Bcn_Item_Catg_Selection = IIf(chkCategorySelection.Checked, "Y", "N")
            Bparam.Outletwise_Items = IIf(chkOutletWiseItem.Checked, "Y", "N")
            Bparam.Scheme_Itemsonly = IIf(chkSchProcedureOnly.Checked, "Y", "N")
            Bparam.Scheme_Procedurename = IIf(chkSchProcedureName.Checked, "Y", "N")
            Bparam.Bcc_Acceptauthority = IIf(chkDisAuthority.Checked, "Y", "N")
            Bparam.Bcc_Acceptcategory = IIf(chkDisCategory.Checked, "Y", "N")
            Bparam.Bcc_Reqselection = DrpPendReq.SelectedValue
            Bparam.Bcc_Outletwiseadvsettlement = IIf(chkAdvance.Checked, "Y", "N")
            Bparam.Bcc_Aliasentryinbilling = ddlAliasEntry.SelectedValue
            Bparam.Bcc_Ptnomust = IIf(chkBillGenern.Checked, "Y", "N")
            ' Fixed at N: the page has no control for this flag, so each save writes N.
            Bparam.Bcc_Validinsurance_Check = "N"
            Bparam.Bcc_Tokengen_Bill = IIf(chktokenNoGenrn.Checked, "Y", "N")
            ' Saved as BlockRefund, but LoadParamDetails reads it from the
            ' bcc_blrefundblckresultentry column. A rename on either side has to keep the two in
            ' step.
            Bparam.BlockRefund = IIf(ChkBlckRefund.Checked, "Y", "N")
            Bparam.Bcc_Modifyrate_Billing = IIf(chkRateEdit.Checked, "Y", "N")
            ' Saved as CreditBillForRegPat and loaded from the BCC_BLOCKCREDITNONREGPAT column.
            Bparam.CreditBillForRegPat = IIf(ChkBlockcrbillnonregpat.Checked, "Y", "N")
            ' The long logo, lab and radiology outlets, return bill type, partial payment and
            ' token availability go to the multi-hospital object. They match the Mhc_ and outlet
            ' columns LoadParamDetails reads.
            MultiHospital.Mhc_Printlonglogo = IIf(chkLongLogo.Checked, "Y", "N")
            MultiHospital.Laboutlet = ddlLabOutlet.SelectedValue
            MultiHospital.Radoutlet = ddlRdOutlet.SelectedValue
            MultiHospital.Mhc_Retassamebilltype = IIf(chkReturn.Checked, "Y", "N")
            MultiHospital.Mhc_Blpartialpay = IIf(chkPartialPayment.Checked, "Y", "N")
            MultiHospital.Mhc_Billingprocroom = IIf(chkTokanAvail.Checked, "Y", "N")
            ' Hospital-level values are read from the same parameter row on load but saved through
            ' the hospital object.
            Hospital.Hoc_Nonptdefault_Ptcode = ddlNonRegisterd.SelectedValue
            Hospital.Hoc_Hmsweblinkpath = txtWebPath.Value.Replace("'", "")
            Hospital.Hoc_Cinnumber = txtCINNo.Value.Replace("'", "")
            Hospital.Hoc_Autopackagebillapproval = IIf(chkAutoPackage.Checked, "Y", "N")
            ' The partial-payment counters come from GetCounterDetails on load, keyed by the
            ' session's CounterCode, and are saved through the counter object.
            counter.Bcc_Partialpay_Opcounter = ddlOpCounter.SelectedValue
            counter.Bcc_Partialpay_Ipcounter = ddlIpCounter.SelectedValue

            ' Same empty-to-0 rule as the net decimal rounding above.
            Bparam.Bcn_Creditdecround = IIf(txtCrround.Value = "", 0, txtCrround.Value)
            ' The four objects are passed in one call. A False return shows the failure text,
            ' and so does an exception, after the catch below logs it.
            If _billingBLL.SaveBillingParameter(Bparam, MultiHospital, Hospital, counter) Then
                ' ShowError is the page's client message function. The Info title is used for
                ' success as well as failure.
                _genfun.RunScript(Me, "ShowError('Info','Data Saved Successfully');", False)
            Else
                _genfun.RunScript(Me, "ShowError('Info','Data Cannot Be Saved');", False)
            End If

        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            _genfun.RunScript(Me, "ShowError('Info','Data Cannot Be Saved');", False)
        End Try
    End Sub
    ''' <summary>
    ''' The bill format and the partial-payment box both feed the test in CheckLongLogoVisibility,
    ''' so a change to either re-runs it.
    ''' </summary>
    Protected Sub ddlBillFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddlBillFormat.SelectedIndexChanged, chkPartialPayment.CheckedChanged
        CheckLongLogoVisibility()
    End Sub
    ''' <summary>
    ''' Fills four lists once, on the first request. If an earlier query throws, the catch logs it
    ''' and the remaining lists stay empty.
    ''' </summary>
    Private Sub BindAllDropDowns()
        Try
            ' Read once for the bill counter query. A missing session value throws here, and then
            ' no list is bound.
            Dim HoCode As String = Session("HoCode").ToString
            ' Patient types feed the default list for non-registered patients: Ptc_Desc is shown
            ' and Pt_Code is the value that gets saved.
            _dtItems = _billingBLL.GetPattypeNameAndCode()
            ddlNonRegisterd.DataSource = _dtItems
            ddlNonRegisterd.DataTextField = "Ptc_Desc"
            ddlNonRegisterd.DataValueField = "Pt_Code"
            ddlNonRegisterd.DataBind()

            ' DataBind has already copied the rows into list items, so clearing the table leaves
            ' the bound list intact before the variable moves to the next result.
            _dtItems.Clear()
            ' One result feeds both the lab and the radiology outlet lists, with Ou_Code as the
            ' value, so the two lists offer the same choices.
            _dtItems = _billingBLL.GetBillCounterNameAndCode(HoCode)
            ddlLabOutlet.DataSource = _dtItems
            ddlLabOutlet.DataTextField = "Bcc_Desc"
            ddlLabOutlet.DataValueField = "Ou_Code"
            ddlLabOutlet.DataBind()
            ddlRdOutlet.DataSource = _dtItems
            ddlRdOutlet.DataTextField = "Bcc_Desc"
            ddlRdOutlet.DataValueField = "Ou_Code"
            ddlRdOutlet.DataBind()

            _dtItems.Clear()
            ' The outpatient and inpatient counter lists show Cnc_Desc and save Cn_Code.
            _dtItems = _billingBLL.GetOpCounterNameAndCode()
            ddlOpCounter.DataSource = _dtItems
            ddlOpCounter.DataValueField = "Cn_Code"
            ddlOpCounter.DataTextField = "Cnc_Desc"
            ddlOpCounter.DataBind()

            _dtItems.Clear()
            _dtItems = _billingBLL.GetIpCounterNameAndCode()
            ddlIpCounter.DataSource = _dtItems
            ddlIpCounter.DataValueField = "Cn_Code"
            ddlIpCounter.DataTextField = "Cnc_Desc"
            ddlIpCounter.DataBind()
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the form from the database in three steps. The session's outlet gives the bill counter
    ''' code, that code gives one parameter row, and the session's counter code gives the
    ''' partial-payment counters. Only the first row of each result is used.
    ''' </summary>
    Private Sub LoadParamDetails()
        Dim bc_code As String
        Dim Cn_Code As String

        Try
            ' The counter code selects the partial-payment counter row, while the outlet code
            ' below selects the bill counter.
            Cn_Code = Session("CounterCode")
            ' Needs _dtItems already assigned by BindAllDropDowns, which Page_Load calls just
            ' before this.
            _dtItems.Clear()
            _dtItems = _billingBLL.GetBCCode(Session("OutletCode"))
            If _dtItems.Rows.Count > 0 Then
                bc_code = _dtItems.Rows(0).Item("Bc_Code")
                ' Kept in the hidden field so btnSave_Click can save against the same code on a
                ' later postback.
                hidBcCode.Value = bc_code
            Else
                ' With no counter for the outlet, the form stays empty, hidBcCode stays blank and
                ' nothing further is loaded.
                _genfun.RunScript(Me, "ShowError('Error','No Data Found');", False)
                Exit Sub
            End If

            _dtItems.Clear()
            _dtItems = _billingBLL.GetParamDetails(bc_code)
            ' Fetched before the row check, but used only if the parameter row exists and only
            ' when this table has rows of its own.
            Dim dtCounterDetails As DataTable = _billingBLL.GetCounterDetails(Cn_Code)
            If _dtItems.Rows.Count > 0 Then
                ' Each value becomes text through ToString before the IsDBNull test.
                ' DBNull.Value.ToString gives an empty string, so a null column reaches the
                ' control as empty text.
                txtDescription.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Desc").ToString), "", _dtItems.Rows(0).Item("Bcc_Desc").ToString)
                txtShName.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Alias").ToString), "", _dtItems.Rows(0).Item("Bcc_Alias").ToString)
                txtAddress1.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Add1").ToString), "", _dtItems.Rows(0).Item("Bcc_Add1").ToString)
                txtAddress2.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Add2").ToString), "", _dtItems.Rows(0).Item("Bcc_Add2").ToString)
                txtAddress3.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Add3").ToString), "", _dtItems.Rows(0).Item("Bcc_Add3").ToString)
                txtAddress4.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Add4").ToString), "", _dtItems.Rows(0).Item("Bcc_Add4").ToString)
                txtOutlet.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Ouc_Desc").ToString), "", _dtItems.Rows(0).Item("Ouc_Desc").ToString)
                hidOutlet.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Ou_Code").ToString), "", _dtItems.Rows(0).Item("Ou_Code").ToString)
                txtItemCategory.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Mcc_Desc").ToString), "", _dtItems.Rows(0).Item("Mcc_Desc").ToString)
                hidItemCategory.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Mc_Code").ToString), "", _dtItems.Rows(0).Item("Mc_Code").ToString)
                ' Setting SelectedValue to a value that is not among the list's items throws. That
                ' skips every later field, leaves the rest of the form at its defaults, and the
                ' catch only logs it.
                ddlBillFormat.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Billform").ToString), "", _dtItems.Rows(0).Item("Bcc_Billform").ToString)
                txtBillFWSkip.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_For").ToString), "", _dtItems.Rows(0).Item("Bcn_For").ToString)
                ' Zero is shown as a blank box: a stored 0 gives Val 0 and an empty value, while 5
                ' stays 5. btnSave_Click turns the blank back into 0.
                txtBillFWSkip.Value = IIf(Val(txtBillFWSkip.Value) = 0, "", txtBillFWSkip.Value)
                txtBillBWSkip.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Back").ToString), "", _dtItems.Rows(0).Item("Bcn_Back").ToString)
                txtBillBWSkip.Value = IIf(Val(txtBillBWSkip.Value) = 0, "", txtBillBWSkip.Value)
                ddlAdvFormat.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Advform").ToString), "", _dtItems.Rows(0).Item("Bcn_Advform").ToString)
                txtAdvFWSkip.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Advfor").ToString), "", _dtItems.Rows(0).Item("Bcn_Advfor").ToString)
                txtAdvFWSkip.Value = IIf(Val(txtAdvFWSkip.Value) = 0, "", txtAdvFWSkip.Value)

                txtAdvBWSkip.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Advbak").ToString), "", _dtItems.Rows(0).Item("Bcn_Advbak").ToString)
                txtAdvBWSkip.Value = IIf(Val(txtAdvBWSkip.Value) = 0, "", txtAdvBWSkip.Value)
                ' Ticked only when the stored text is Y; N, any other text or a null column leaves
                ' it clear.
                chkPrepritnt.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Preprint").ToString), "", _dtItems.Rows(0).Item("Bcn_Preprint").ToString)) = "Y", True, False)
                chkColorpritnt.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Colorprint").ToString), "", _dtItems.Rows(0).Item("Bcc_Colorprint").ToString)) = "Y", True, False)
                ddlStatus.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Status").ToString), "", _dtItems.Rows(0).Item("Bcc_Status").ToString)
                ddlPendRefReq.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Refundrequest_Req").ToString), "", _dtItems.Rows(0).Item("Bcc_Refundrequest_Req").ToString)
                ddlNonRegisterd.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Hoc_Nonptdefault_Ptcode").ToString), "", _dtItems.Rows(0).Item("Hoc_Nonptdefault_Ptcode").ToString)
                txtWebPath.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Hoc_Hmsweblinkpath").ToString), "", _dtItems.Rows(0).Item("Hoc_Hmsweblinkpath").ToString)
                chkPttype.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Samepttypebill").ToString), "", _dtItems.Rows(0).Item("Bcc_Samepttypebill").ToString)) = "Y", True, False)
                chkLongLogo.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Mhc_Printlonglogo").ToString), "", _dtItems.Rows(0).Item("Mhc_Printlonglogo").ToString)) = "Y", True, False)
                ddlBillGenrnBased.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Blc_Billno").ToString), "", _dtItems.Rows(0).Item("Blc_Billno").ToString)
                chkSepCashCounter.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Sep_Cashcollection").ToString), "", _dtItems.Rows(0).Item("Bcc_Sep_Cashcollection").ToString)) = "Y", True, False)
                chkCash.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Cashtype").ToString), "", _dtItems.Rows(0).Item("Bcc_Cashtype").ToString)) = "Y", True, False)
                chkOpcredit.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Opcredittype").ToString), "", _dtItems.Rows(0).Item("Bcc_Opcredittype").ToString)) = "Y", True, False)
                chkCredit.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Credittype").ToString), "", _dtItems.Rows(0).Item("Bcc_Credittype").ToString)) = "Y", True, False)
                chkInpatient.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Ipcredittype").ToString), "", _dtItems.Rows(0).Item("Bcc_Ipcredittype").ToString)) = "Y", True, False)
                chkComp.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Complitype").ToString), "", _dtItems.Rows(0).Item("Bcc_Complitype").ToString)) = "Y", True, False)
                ddlBillNoType.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Bilsep").ToString), "", _dtItems.Rows(0).Item("Bcc_Bilsep").ToString)
                ' The bill and refund numbers for each bill type use the same zero-to-blank rule
                ' as the skip counts.
                txtCashBill.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Cash").ToString), "", _dtItems.Rows(0).Item("Bcn_Cash").ToString)
                txtCashBill.Value = IIf(Val(txtCashBill.Value) = 0, "", txtCashBill.Value)
                txtCashRefund.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Refcash").ToString), "", _dtItems.Rows(0).Item("Bcn_Refcash").ToString)
                txtCashRefund.Value = IIf(Val(txtCashRefund.Value) = 0, "", txtCashRefund.Value)
                txtCreditBill.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Credit").ToString), "", _dtItems.Rows(0).Item("Bcn_Credit").ToString)
                txtCreditBill.Value = IIf(Val(txtCreditBill.Value) = 0, "", txtCreditBill.Value)
                txtCreditRefund.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Refcredit").ToString), "", _dtItems.Rows(0).Item("Bcn_Refcredit").ToString)
                txtCreditRefund.Value = IIf(Val(txtCreditRefund.Value) = 0, "", txtCreditRefund.Value)
                txtCompBill.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Compli").ToString), "", _dtItems.Rows(0).Item("Bcn_Compli").ToString)
                txtCompBill.Value = IIf(Val(txtCompBill.Value) = 0, "", txtCompBill.Value)
                txtCompRefund.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Refcompli").ToString), "", _dtItems.Rows(0).Item("Bcn_Refcompli").ToString)
                txtCompRefund.Value = IIf(Val(txtCompRefund.Value) = 0, "", txtCompRefund.Value)
                txtInBill.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Inpat").ToString), "", _dtItems.Rows(0).Item("Bcn_Inpat").ToString)
                txtInBill.Value = IIf(Val(txtInBill.Value) = 0, "", txtInBill.Value)
                txtInRefund.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Refinpat").ToString), "", _dtItems.Rows(0).Item("Bcn_Refinpat").ToString)
                txtInRefund.Value = IIf(Val(txtInRefund.Value) = 0, "", txtInRefund.Value)
                ddlLabOutlet.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Laboutlet").ToString), "", _dtItems.Rows(0).Item("Laboutlet").ToString)
                ddlRdOutlet.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Radoutlet").ToString), "", _dtItems.Rows(0).Item("Radoutlet").ToString)
                chkReturn.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Mhc_Retassamebilltype").ToString), "", _dtItems.Rows(0).Item("Mhc_Retassamebilltype").ToString)) = "Y", True, False)
                ' The date is tested raw, not through ToString. A null date gives an empty box,
                ' and any other value is written as dd/MM/yyyy, the pattern btnSave_Click parses.
                If IsDBNull(_dtItems.Rows(0).Item("Bcd_Stockdate")) Then
                    txtStartDate.Value = ""
                Else
                    txtStartDate.Value = _genfun.GetDateString(_dtItems.Rows(0).Item("Bcd_Stockdate"), "dd/MM/yyyy")
                End If
                chkIPRateEdit.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Iprate").ToString), "", _dtItems.Rows(0).Item("Bcc_Iprate").ToString)) = "Y", True, False)
                ' Unlike the skip and bill-number boxes, the rounding values are shown as stored,
                ' so a stored 0 appears as 0.
                txtDecimal.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Netdecround").ToString), "", _dtItems.Rows(0).Item("Bcn_Netdecround").ToString)
                txtCrround.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Creditdecround").ToString), "", _dtItems.Rows(0).Item("Bcn_Creditdecround").ToString)
                ddlIpPayment.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Inpat_Defpaymode").ToString), "", _dtItems.Rows(0).Item("Bcc_Inpat_Defpaymode").ToString)
                txtCINNo.Value = IIf(IsDBNull(_dtItems.Rows(0).Item("Hoc_Cinnumber").ToString), "", _dtItems.Rows(0).Item("Hoc_Cinnumber").ToString)

                chkPartialPayment.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Mhc_Blpartialpay").ToString), "", _dtItems.Rows(0).Item("Mhc_Blpartialpay").ToString)) = "Y", True, False)
                ' With no counter-details row, both partial-payment counter lists keep their first
                ' item selected.
                If dtCounterDetails.Rows.Count > 0 Then
                    ddlOpCounter.SelectedValue = IIf(IsDBNull(dtCounterDetails.Rows(0).Item("Bcc_Partialpay_Opcounter").ToString), "", dtCounterDetails.Rows(0).Item("Bcc_Partialpay_Opcounter").ToString)
                    ddlIpCounter.SelectedValue = IIf(IsDBNull(dtCounterDetails.Rows(0).Item("Bcc_Partialpay_Ipcounter").ToString), "", dtCounterDetails.Rows(0).Item("Bcc_Partialpay_Ipcounter").ToString)
                End If
                chkNameEditing.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Nameedit").ToString), "", _dtItems.Rows(0).Item("Bcc_Nameedit").ToString)) = "Y", True, False)
                chkDisableAmount.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Diableallratefield").ToString), "", _dtItems.Rows(0).Item("Bcc_Diableallratefield").ToString)) = "Y", True, False)
                chkCategorySelection.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcn_Item_Catg_Selection").ToString), "", _dtItems.Rows(0).Item("Bcn_Item_Catg_Selection").ToString)) = "Y", True, False)
                chkOutletWiseItem.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Outletwise_Items").ToString), "", _dtItems.Rows(0).Item("Outletwise_Items").ToString)) = "Y", True, False)
                chkSchProcedureOnly.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Scheme_Itemsonly").ToString), "", _dtItems.Rows(0).Item("Scheme_Itemsonly").ToString)) = "Y", True, False)
                chkSchProcedureName.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Scheme_Procedurename").ToString), "", _dtItems.Rows(0).Item("Scheme_Procedurename").ToString)) = "Y", True, False)
                chkDisAuthority.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Acceptauthority").ToString), "", _dtItems.Rows(0).Item("Bcc_Acceptauthority").ToString)) = "Y", True, False)
                chkDisCategory.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Acceptcategory").ToString), "", _dtItems.Rows(0).Item("Bcc_Acceptcategory").ToString)) = "Y", True, False)
                DrpPendReq.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Reqselection").ToString), "", _dtItems.Rows(0).Item("Bcc_Reqselection").ToString)
                chkAdvance.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Outletwiseadvsettlement").ToString), "", _dtItems.Rows(0).Item("Bcc_Outletwiseadvsettlement").ToString)) = "Y", True, False)
                ddlAliasEntry.SelectedValue = IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Aliasentryinbilling").ToString), "", _dtItems.Rows(0).Item("Bcc_Aliasentryinbilling").ToString)
                chkBillGenern.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Ptnomust").ToString), "", _dtItems.Rows(0).Item("Bcc_Ptnomust").ToString)) = "Y", True, False)
                ' The comparison sits inside the inner IIf rather than outside it, but the box is
                ' still ticked only for Y.
                chkAutoPackage.Checked = IIf(IIf(IsDBNull(_dtItems.Rows(0).Item("Hoc_Autopackagebillapproval").ToString), "", (_dtItems.Rows(0).Item("Hoc_Autopackagebillapproval").ToString) = "Y"), True, False)
                chkTokanAvail.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Mhc_Billingprocroom").ToString), "", _dtItems.Rows(0).Item("Mhc_Billingprocroom").ToString)) = "Y", True, False)
                chktokenNoGenrn.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Tokengen_Bill").ToString), "", _dtItems.Rows(0).Item("Bcc_Tokengen_Bill").ToString)) = "Y", True, False)
                ChkBlckRefund.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("bcc_blrefundblckresultentry").ToString), "", _dtItems.Rows(0).Item("bcc_blrefundblckresultentry").ToString)) = "Y", True, False)
                chkRateEdit.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("Bcc_Modifyrate_Billing").ToString), "", _dtItems.Rows(0).Item("Bcc_Modifyrate_Billing").ToString)) = "Y", True, False)
                ChkBlockcrbillnonregpat.Checked = IIf((IIf(IsDBNull(_dtItems.Rows(0).Item("BCC_BLOCKCREDITNONREGPAT").ToString), "", _dtItems.Rows(0).Item("BCC_BLOCKCREDITNONREGPAT").ToString)) = "Y", True, False)
                ' Runs after the fields are filled so the long-logo cells match the loaded format
                ' and partial-payment values; the change handler runs only on later postbacks.
                CheckLongLogoVisibility()
            Else
                ' A bill counter code with no parameter row shows the same message, although
                ' hidBcCode has already been set.
                _genfun.RunScript(Me, "ShowError('Error','No Data Found');", False)
                Exit Sub
            End If
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Shows both long-logo cells only when the bill format value is 97 and partial payment is
    ''' ticked. Format 97 with the box ticked shows them; format 97 unticked, or any other format,
    ''' hides them. And evaluates both sides, which does nothing here because neither side has side
    ''' effects.
    ''' </summary>
    Private Sub CheckLongLogoVisibility()
        If ddlBillFormat.SelectedValue = "97" And chkPartialPayment.Checked = True Then
            tbLong1.Visible = True
            tbLong2.Visible = True
        Else
            tbLong1.Visible = False
            tbLong2.Visible = False
        End If
    End Sub
End Class
