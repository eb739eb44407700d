Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Public Class billing_billingparameter_aspx
    Inherits Global.Billing_BillingParameter
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/Billing/BillingParameter.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/Billing/BillingParameter.aspx"
            dependencies(1) = "~/Billing/BillingParameter.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlMeta
        Dim ctrl As New HtmlMeta()
        CType(ctrl, IAttributeAccessor).SetAttribute("http-equiv", "Content-Type")
        ctrl.Content = "text/html; charset=utf-8"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlMeta
        Dim ctrl As New HtmlMeta()
        ctrl.Content = "width=device-width, initial-scale=1.0, maximum-scale=1.0, user-scalable=0"
        ctrl.Name = "viewport"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlTitle
        Dim ctrl As New HtmlTitle()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Ellíder :: Billing - Easy Billing Hosptial Management System" & vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim ctrl As New HtmlLink()
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
        ctrl.Href = "../Img/favicon.ico"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../css/EMRStyle.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../CSS/EMRPatientRecord.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlHead
        Dim ctrl As New HtmlHead("head")
        Dim metaContentType As HtmlMeta = __BuildControl__control3()
        Dim metaViewport As HtmlMeta
        Dim pageTitle As HtmlTitle
        Dim linkIcon, linkStyle, linkRecord, linkJqueryUi, linkJqueryUiCss As HtmlLink
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(metaContentType)
        metaViewport = __BuildControl__control4()
        parser.AddParsedSubObject(metaViewport)
        pageTitle = __BuildControl__control5()
        parser.AddParsedSubObject(pageTitle)
        linkIcon = __BuildControl__control6()
        parser.AddParsedSubObject(linkIcon)
        linkStyle = __BuildControl__control7()
        parser.AddParsedSubObject(linkStyle)
        linkRecord = __BuildControl__control8()
        parser.AddParsedSubObject(linkRecord)
        linkJqueryUi = __BuildControl__control9()
        parser.AddParsedSubObject(linkJqueryUi)
        linkJqueryUiCss = __BuildControl__control10()
        parser.AddParsedSubObject(linkJqueryUiCss)
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control2))
        Return ctrl
    End Function

    Private Sub __Render__control2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        parameterContainer.Controls(0).RenderControl(__w)
        parameterContainer.Controls(1).RenderControl(__w)
        parameterContainer.Controls(2).RenderControl(__w)
        parameterContainer.Controls(3).RenderControl(__w)
        parameterContainer.Controls(4).RenderControl(__w)
        parameterContainer.Controls(5).RenderControl(__w)
        parameterContainer.Controls(6).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 0, 424, True)
        parameterContainer.Controls(7).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 424, 13730, True)
        __w.Write(Session("HoCode"))
        Me.WriteUTF8ResourceString(__w, 14154, 5003, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControldivPatientTitle() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divPatientTitle = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TitleDisplay")
        ctrl.ID = "divPatientTitle"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Billing Parameter" & vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim ctrl As New ScriptManager()
        Me.ScriptManager1 = ctrl
        ctrl.ID = "ScriptManager1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDescription() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtDescription = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtDescription"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText Mandatory")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-transform:uppercase;width:97%")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "2")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidBcCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidBcCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidBcCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtShName() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtShName = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 4
        ctrl.ID = "txtShName"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText Mandatory")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-transform:uppercase")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAddress1() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAddress1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAddress1"
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-transform:uppercase;width:97%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAddress2() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAddress2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAddress2"
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-transform:uppercase;width:97%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAddress3() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAddress3 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAddress3"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-transform:uppercase;width:97%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAddress4() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAddress4 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAddress4"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-transform:uppercase;width:97%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOutlet() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtOutlet = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtOutlet"
        ctrl.MaxLength = 40
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-transform:uppercase;width:97%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidOutlet() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidOutlet = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidOutlet"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtItemCategory() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtItemCategory = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 4
        ctrl.ID = "txtItemCategory"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-transform:uppercase;width:97%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidItemCategory() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidItemCategory = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidItemCategory"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As ListItem
        Dim item As New ListItem()
        item.Text = "Al Solrira"
        item.Value = "43"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As ListItem
        Dim item As New ListItem()
        item.Text = "Soltemex Hospital"
        item.Value = "61"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As ListItem
        Dim item As New ListItem()
        item.Text = "Oakridge"
        item.Value = "45"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As ListItem
        Dim item As New ListItem()
        item.Text = "MAPLEWOOD"
        item.Value = "23"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As ListItem
        Dim item As New ListItem()
        item.Text = "Common Half Laser"
        item.Value = "97"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As ListItem
        Dim item As New ListItem()
        item.Text = "Riverside"
        item.Value = "95"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As ListItem
        Dim item As New ListItem()
        item.Text = "Custom Print"
        item.Value = "100"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As ListItem
        Dim item As New ListItem()
        item.Text = "Greenvale"
        item.Value = "24"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As ListItem
        Dim item As New ListItem()
        item.Text = "Form1"
        item.Value = "1"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As ListItem
        Dim item As New ListItem()
        item.Text = "Form2"
        item.Value = "2"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As ListItem
        Dim item As New ListItem()
        item.Text = "Form3"
        item.Value = "3"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As ListItem
        Dim item As New ListItem()
        item.Text = "Form4"
        item.Value = "4"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As ListItem
        Dim item As New ListItem()
        item.Text = "Form5"
        item.Value = "5"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As ListItem
        Dim item As New ListItem()
        item.Text = "Form6"
        item.Value = "6"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As ListItem
        Dim item As New ListItem()
        item.Text = "Form7"
        item.Value = "7"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As ListItem
        Dim item As New ListItem()
        item.Text = "Form8"
        item.Value = "8"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As ListItem
        Dim item As New ListItem()
        item.Text = "Form9"
        item.Value = "9"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As ListItem
        Dim item As New ListItem()
        item.Text = "Form10"
        item.Value = "10"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As ListItem
        Dim item As New ListItem()
        item.Text = "Form11"
        item.Value = "11"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As ListItem
        Dim item As New ListItem()
        item.Text = "Form12"
        item.Value = "12"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As ListItem
        Dim item As New ListItem()
        item.Text = "Form13"
        item.Value = "13"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As ListItem
        Dim item As New ListItem()
        item.Text = "Form14"
        item.Value = "14"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As ListItem
        Dim item As New ListItem()
        item.Text = "Form15"
        item.Value = "15"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As ListItem
        Dim item As New ListItem()
        item.Text = "Hillcrest"
        item.Value = "60"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As ListItem
        Dim item As New ListItem()
        item.Text = "Renlalix(ekm)"
        item.Value = "36"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As ListItem
        Dim item As New ListItem()
        item.Text = "Clearview"
        item.Value = "20"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As ListItem
        Dim item As New ListItem()
        item.Text = "Syrivia KOT"
        item.Value = "54"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As ListItem
        Dim item As New ListItem()
        item.Text = "HEALWELL"
        item.Value = "32"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As ListItem
        Dim item As New ListItem()
        item.Text = "BROOKSIDE"
        item.Value = "56"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As ListItem
        Dim item As New ListItem()
        item.Text = "Syvivel Medcare"
        item.Value = "41"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control43() As ListItem
        Dim item As New ListItem()
        item.Text = "Summit"
        item.Value = "18"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As ListItem
        Dim item As New ListItem()
        item.Text = "CALLEVIK"
        item.Value = "31"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As ListItem
        Dim item As New ListItem()
        item.Text = "ELMWOOD"
        item.Value = "33"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control46() As ListItem
        Dim item As New ListItem()
        item.Text = "Pinecrest"
        item.Value = "21"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As ListItem
        Dim item As New ListItem()
        item.Text = "Daldebex"
        item.Value = "48"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As ListItem
        Dim item As New ListItem()
        item.Text = "Lakeshore"
        item.Value = "49"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As ListItem
        Dim item As New ListItem()
        item.Text = "BAYVIEW"
        item.Value = "28"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As ListItem
        Dim item As New ListItem()
        item.Text = "Stonebridge"
        item.Value = "38"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As ListItem
        Dim item As New ListItem()
        item.Text = "Calvira"
        item.Value = "44"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control52() As ListItem
        Dim item As New ListItem()
        item.Text = "St Torlania"
        item.Value = "51"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As ListItem
        Dim item As New ListItem()
        item.Text = "Fairhaven"
        item.Value = "55"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control54() As ListItem
        Dim item As New ListItem()
        item.Text = "Belvedex Hitech"
        item.Value = "37"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control55() As ListItem
        Dim item As New ListItem()
        item.Text = "BelveDex Laser"
        item.Value = "46"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(ByVal __ctrl As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control13()
        __ctrl.Add(item1)
        Dim item2 As ListItem = __BuildControl__control14()
        __ctrl.Add(item2)
        Dim item3 As ListItem = __BuildControl__control15()
        __ctrl.Add(item3)
        Dim item4 As ListItem = __BuildControl__control16()
        __ctrl.Add(item4)
        Dim item5 As ListItem = __BuildControl__control17()
        __ctrl.Add(item5)
        Dim item6 As ListItem = __BuildControl__control18()
        __ctrl.Add(item6)
        Dim item7 As ListItem = __BuildControl__control19()
        __ctrl.Add(item7)
        Dim item8 As ListItem = __BuildControl__control20()
        __ctrl.Add(item8)
        Dim item9 As ListItem = __BuildControl__control21()
        __ctrl.Add(item9)
        Dim item10 As ListItem = __BuildControl__control22()
        __ctrl.Add(item10)
        Dim item11 As ListItem = __BuildControl__control23()
        __ctrl.Add(item11)
        Dim item12 As ListItem = __BuildControl__control24()
        __ctrl.Add(item12)
        Dim item13 As ListItem = __BuildControl__control25()
        __ctrl.Add(item13)
        Dim item14 As ListItem = __BuildControl__control26()
        __ctrl.Add(item14)
        Dim item15 As ListItem = __BuildControl__control27()
        __ctrl.Add(item15)
        Dim item16 As ListItem = __BuildControl__control28()
        __ctrl.Add(item16)
        Dim item17 As ListItem = __BuildControl__control29()
        __ctrl.Add(item17)
        Dim item18 As ListItem = __BuildControl__control30()
        __ctrl.Add(item18)
        Dim item19 As ListItem = __BuildControl__control31()
        __ctrl.Add(item19)
        Dim item20 As ListItem = __BuildControl__control32()
        __ctrl.Add(item20)
        Dim item21 As ListItem = __BuildControl__control33()
        __ctrl.Add(item21)
        Dim item22 As ListItem = __BuildControl__control34()
        __ctrl.Add(item22)
        Dim item23 As ListItem = __BuildControl__control35()
        __ctrl.Add(item23)
        Dim item24 As ListItem = __BuildControl__control36()
        __ctrl.Add(item24)
        Dim item25 As ListItem = __BuildControl__control37()
        __ctrl.Add(item25)
        Dim item26 As ListItem = __BuildControl__control38()
        __ctrl.Add(item26)
        Dim item27 As ListItem = __BuildControl__control39()
        __ctrl.Add(item27)
        Dim item28 As ListItem = __BuildControl__control40()
        __ctrl.Add(item28)
        Dim item29 As ListItem = __BuildControl__control41()
        __ctrl.Add(item29)
        Dim item30 As ListItem = __BuildControl__control42()
        __ctrl.Add(item30)
        Dim item31 As ListItem = __BuildControl__control43()
        __ctrl.Add(item31)
        Dim item32 As ListItem = __BuildControl__control44()
        __ctrl.Add(item32)
        Dim item33 As ListItem = __BuildControl__control45()
        __ctrl.Add(item33)
        Dim item34 As ListItem = __BuildControl__control46()
        __ctrl.Add(item34)
        Dim item35 As ListItem = __BuildControl__control47()
        __ctrl.Add(item35)
        Dim item36 As ListItem = __BuildControl__control48()
        __ctrl.Add(item36)
        Dim item37 As ListItem = __BuildControl__control49()
        __ctrl.Add(item37)
        Dim item38 As ListItem = __BuildControl__control50()
        __ctrl.Add(item38)
        Dim item39 As ListItem = __BuildControl__control51()
        __ctrl.Add(item39)
        Dim item40 As ListItem = __BuildControl__control52()
        __ctrl.Add(item40)
        Dim item41 As ListItem = __BuildControl__control53()
        __ctrl.Add(item41)
        Dim item42 As ListItem = __BuildControl__control54()
        __ctrl.Add(item42)
        Dim item43 As ListItem = __BuildControl__control55()
        __ctrl.Add(item43)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlBillFormat() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlBillFormat = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlBillFormat"
        ctrl.AutoPostBack = True
        ctrl.TabIndex = 3
        Me.__BuildControl__control12(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBillFWSkip() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtBillFWSkip = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtBillFWSkip"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:20%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBillBWSkip() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtBillBWSkip = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtBillBWSkip"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:20%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control57() As ListItem
        Dim item As New ListItem()
        item.Text = "Belvedex Laser"
        item.Value = "46"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control58() As ListItem
        Dim item As New ListItem()
        item.Text = "Common Half Laser"
        item.Value = "98"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control59() As ListItem
        Dim item As New ListItem()
        item.Text = "DOS Print"
        item.Value = "1"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control60() As ListItem
        Dim item As New ListItem()
        item.Text = "Custom Print"
        item.Value = "100"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control61() As ListItem
        Dim item As New ListItem()
        item.Text = "BROOKSIDE"
        item.Value = "56"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control62() As ListItem
        Dim item As New ListItem()
        item.Text = "RIVERSIDE"
        item.Value = "95"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control56(ByVal __ctrl As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control57()
        __ctrl.Add(item1)
        Dim item2 As ListItem = __BuildControl__control58()
        __ctrl.Add(item2)
        Dim item3 As ListItem = __BuildControl__control59()
        __ctrl.Add(item3)
        Dim item4 As ListItem = __BuildControl__control60()
        __ctrl.Add(item4)
        Dim item5 As ListItem = __BuildControl__control61()
        __ctrl.Add(item5)
        Dim item6 As ListItem = __BuildControl__control62()
        __ctrl.Add(item6)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlAdvFormat() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlAdvFormat = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlAdvFormat"
        ctrl.TabIndex = 3
        Me.__BuildControl__control56(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAdvFWSkip() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAdvFWSkip = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAdvFWSkip"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:20%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAdvBWSkip() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtAdvBWSkip = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAdvBWSkip"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:20%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkPrepritnt() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkPrepritnt = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkPrepritnt"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkColorpritnt() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkColorpritnt = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkColorpritnt"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control64() As ListItem
        Dim item As New ListItem()
        item.Text = "Active"
        item.Value = "Y"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control65() As ListItem
        Dim item As New ListItem()
        item.Text = "In Active"
        item.Value = "N"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control63(ByVal __ctrl As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control64()
        __ctrl.Add(item1)
        Dim item2 As ListItem = __BuildControl__control65()
        __ctrl.Add(item2)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlStatus() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlStatus = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlStatus"
        ctrl.TabIndex = 3
        Me.__BuildControl__control63(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control67() As ListItem
        Dim item As New ListItem()
        item.Text = "On Request"
        item.Value = "R"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control68() As ListItem
        Dim item As New ListItem()
        item.Text = "No Request"
        item.Value = "N"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control69() As ListItem
        Dim item As New ListItem()
        item.Text = "Sample Collected/Radiology Accepted"
        item.Value = "C"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control66(ByVal __ctrl As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control67()
        __ctrl.Add(item1)
        Dim item2 As ListItem = __BuildControl__control68()
        __ctrl.Add(item2)
        Dim item3 As ListItem = __BuildControl__control69()
        __ctrl.Add(item3)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlPendRefReq() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlPendRefReq = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlPendRefReq"
        ctrl.TabIndex = 3
        Me.__BuildControl__control66(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlNonRegisterd() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlNonRegisterd = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlNonRegisterd"
        ctrl.TabIndex = 3
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtWebPath() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtWebPath = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtWebPath"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkPttype() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkPttype = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkPttype"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltbLong1() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        Me.tbLong1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ColSpan = 2
        ctrl.ID = "tbLong1"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display:none;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    Long logo in due bill print" & vbCrLf & "                                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkLongLogo() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkLongLogo = ctrl
        ctrl.ID = "chkLongLogo"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltbLong2() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        Me.tbLong2 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "tbLong2"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display:none;")
        Dim newChkLongLogo As HtmlInputCheckBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        newChkLongLogo = Me.__BuildControlchkLongLogo()
        parser.AddParsedSubObject(newChkLongLogo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control71() As ListItem
        Dim item As New ListItem()
        item.Text = "Counter"
        item.Value = "N"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control72() As ListItem
        Dim item As New ListItem()
        item.Text = "Outlet"
        item.Value = "O"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control70(ByVal __ctrl As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control71()
        __ctrl.Add(item1)
        Dim item2 As ListItem = __BuildControl__control72()
        __ctrl.Add(item2)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlBillGenrnBased() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlBillGenrnBased = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlBillGenrnBased"
        ctrl.TabIndex = 3
        Me.__BuildControl__control70(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkSepCashCounter() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkSepCashCounter = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkSepCashCounter"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkCash() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkCash = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkCash"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkOpcredit() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkOpcredit = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkOpcredit"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "chk")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkCredit() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkCredit = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkCredit"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkInpatient() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkInpatient = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkInpatient"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "chk")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkComp() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkComp = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkComp"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control74() As ListItem
        Dim item As New ListItem()
        item.Text = "Individual"
        item.Value = "I"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control75() As ListItem
        Dim item As New ListItem()
        item.Text = "Cash & Credit"
        item.Value = "C"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control76() As ListItem
        Dim item As New ListItem()
        item.Text = "All"
        item.Value = "A"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control73(ByVal __ctrl As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control74()
        __ctrl.Add(item1)
        Dim item2 As ListItem = __BuildControl__control75()
        __ctrl.Add(item2)
        Dim item3 As ListItem = __BuildControl__control76()
        __ctrl.Add(item3)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlBillNoType() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlBillNoType = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlBillNoType"
        ctrl.TabIndex = 3
        Me.__BuildControl__control73(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCashBill() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtCashBill = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 6
        ctrl.ID = "txtCashBill"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:left")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCashRefund() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtCashRefund = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 6
        ctrl.ID = "txtCashRefund"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:left")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCreditBill() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtCreditBill = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 6
        ctrl.ID = "txtCreditBill"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:left")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCreditRefund() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtCreditRefund = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 6
        ctrl.ID = "txtCreditRefund"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:left")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCompBill() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtCompBill = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 6
        ctrl.ID = "txtCompBill"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:left")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCompRefund() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtCompRefund = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 6
        ctrl.ID = "txtCompRefund"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:left")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtInBill() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtInBill = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 6
        ctrl.ID = "txtInBill"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:left")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtInRefund() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtInRefund = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 6
        ctrl.ID = "txtInRefund"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:left")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlLabOutlet() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlLabOutlet = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlLabOutlet"
        ctrl.TabIndex = 3
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlRdOutlet() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlRdOutlet = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlRdOutlet"
        ctrl.TabIndex = 3
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkReturn() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkReturn = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkReturn"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtStartDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtStartDate = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtStartDate"
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:25%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkIPRateEdit() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkIPRateEdit = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkIPRateEdit"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDecimal() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtDecimal = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 1
        ctrl.ID = "txtDecimal"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:10%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCrround() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtCrround = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.MaxLength = 1
        ctrl.ID = "txtCrround"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:10%")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control78() As ListItem
        Dim item As New ListItem()
        item.Text = "In Patient"
        item.Value = "I"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control79() As ListItem
        Dim item As New ListItem()
        item.Text = "Cash"
        item.Value = "C"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control77(ByVal __ctrl As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control78()
        __ctrl.Add(item1)
        Dim item2 As ListItem = __BuildControl__control79()
        __ctrl.Add(item2)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlIpPayment() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlIpPayment = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlIpPayment"
        ctrl.TabIndex = 3
        Me.__BuildControl__control77(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCINNo() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtCINNo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtCINNo"
        ctrl.MaxLength = 6
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "textbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkPartialPayment() As CheckBox
        Dim ctrl As New CheckBox()
        Me.chkPartialPayment = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkPartialPayment"
        ctrl.AutoPostBack = True
        ctrl.TabIndex = 3
        AddHandler ctrl.CheckedChanged, AddressOf Me.ddlBillFormat_SelectedIndexChanged
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlOpCounter() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlOpCounter = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlOpCounter"
        ctrl.Width = New Unit(55.0R, UnitType.Percentage)
        ctrl.TabIndex = 3
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlIpCounter() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlIpCounter = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlIpCounter"
        ctrl.Width = New Unit(55.0R, UnitType.Percentage)
        ctrl.TabIndex = 3
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkNameEditing() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkNameEditing = ctrl
        ctrl.ID = "chkNameEditing"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDisableAmount() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkDisableAmount = ctrl
        ctrl.ID = "chkDisableAmount"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkCategorySelection() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkCategorySelection = ctrl
        ctrl.ID = "chkCategorySelection"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkOutletWiseItem() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkOutletWiseItem = ctrl
        ctrl.ID = "chkOutletWiseItem"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkSchProcedureOnly() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkSchProcedureOnly = ctrl
        ctrl.ID = "chkSchProcedureOnly"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkSchProcedureName() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkSchProcedureName = ctrl
        ctrl.ID = "chkSchProcedureName"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDisAuthority() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkDisAuthority = ctrl
        ctrl.ID = "chkDisAuthority"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDisCategory() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkDisCategory = ctrl
        ctrl.ID = "chkDisCategory"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkAdvance() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkAdvance = ctrl
        ctrl.ID = "chkAdvance"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkBillGenern() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkBillGenern = ctrl
        ctrl.ID = "chkBillGenern"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkAutoPackage() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkAutoPackage = ctrl
        ctrl.ID = "chkAutoPackage"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkTokanAvail() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkTokanAvail = ctrl
        ctrl.ID = "chkTokanAvail"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchktokenNoGenrn() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chktokenNoGenrn = ctrl
        ctrl.ID = "chktokenNoGenrn"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlChkBlckRefund() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.ChkBlckRefund = ctrl
        ctrl.ID = "ChkBlckRefund"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlChkBlockcrbillnonregpat() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.ChkBlockcrbillnonregpat = ctrl
        ctrl.ID = "ChkBlockcrbillnonregpat"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control81() As ListItem
        Dim item As New ListItem()
        item.Text = "Alias Based"
        item.Value = "A"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control82() As ListItem
        Dim item As New ListItem()
        item.Text = "CPT Based"
        item.Value = "C"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control83() As ListItem
        Dim item As New ListItem()
        item.Text = "Normal"
        item.Value = "N"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control80(ByVal __ctrl As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control81()
        __ctrl.Add(item1)
        Dim item2 As ListItem = __BuildControl__control82()
        __ctrl.Add(item2)
        Dim item3 As ListItem = __BuildControl__control83()
        __ctrl.Add(item3)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlAliasEntry() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlAliasEntry = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlAliasEntry"
        ctrl.TabIndex = 3
        Me.__BuildControl__control80(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control85() As ListItem
        Dim item As New ListItem()
        item.Text = "No Selection"
        item.Value = "N"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control86() As ListItem
        Dim item As New ListItem()
        item.Text = "Request Only"
        item.Value = "Y"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control87() As ListItem
        Dim item As New ListItem()
        item.Text = "Procedure Selection"
        item.Value = "D"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control84(ByVal __ctrl As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control85()
        __ctrl.Add(item1)
        Dim item2 As ListItem = __BuildControl__control86()
        __ctrl.Add(item2)
        Dim item3 As ListItem = __BuildControl__control87()
        __ctrl.Add(item3)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlDrpPendReq() As DropDownList
        Dim ctrl As New DropDownList()
        Me.DrpPendReq = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DrpPendReq"
        ctrl.TabIndex = 3
        Me.__BuildControl__control84(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkRateEdit() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkRateEdit = ctrl
        ctrl.ID = "chkRateEdit"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltab_2_contents() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.tab_2_contents = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "tab_2_contents"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "tab_contents")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19157, 579, True))
        Dim newChkNameEditing As HtmlInputCheckBox = Me.__BuildControlchkNameEditing()
        parser.AddParsedSubObject(newChkNameEditing)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19736, 363, True))
        Dim newChkDisableAmount As HtmlInputCheckBox = Me.__BuildControlchkDisableAmount()
        parser.AddParsedSubObject(newChkDisableAmount)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20099, 358, True))
        Dim newChkCategorySelection As HtmlInputCheckBox = Me.__BuildControlchkCategorySelection()
        parser.AddParsedSubObject(newChkCategorySelection)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20457, 375, True))
        Dim newChkOutletWiseItem As HtmlInputCheckBox = Me.__BuildControlchkOutletWiseItem()
        parser.AddParsedSubObject(newChkOutletWiseItem)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20832, 371, True))
        Dim newChkSchProcedureOnly As HtmlInputCheckBox = Me.__BuildControlchkSchProcedureOnly()
        parser.AddParsedSubObject(newChkSchProcedureOnly)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21203, 386, True))
        Dim newChkSchProcedureName As HtmlInputCheckBox = Me.__BuildControlchkSchProcedureName()
        parser.AddParsedSubObject(newChkSchProcedureName)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21589, 357, True))
        Dim newChkDisAuthority As HtmlInputCheckBox = Me.__BuildControlchkDisAuthority()
        parser.AddParsedSubObject(newChkDisAuthority)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21946, 356, True))
        Dim newChkDisCategory As HtmlInputCheckBox = Me.__BuildControlchkDisCategory()
        parser.AddParsedSubObject(newChkDisCategory)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22302, 370, True))
        Dim newChkAdvance As HtmlInputCheckBox = Me.__BuildControlchkAdvance()
        parser.AddParsedSubObject(newChkAdvance)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22672, 408, True))
        Dim newChkBillGenern As HtmlInputCheckBox = Me.__BuildControlchkBillGenern()
        parser.AddParsedSubObject(newChkBillGenern)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23080, 351, True))
        Dim newChkAutoPackage As HtmlInputCheckBox = Me.__BuildControlchkAutoPackage()
        parser.AddParsedSubObject(newChkAutoPackage)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23431, 377, True))
        Dim newChkTokanAvail As HtmlInputCheckBox = Me.__BuildControlchkTokanAvail()
        parser.AddParsedSubObject(newChkTokanAvail)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23808, 467, True))
        Dim newChkTokenNoGenrn As HtmlInputCheckBox = Me.__BuildControlchktokenNoGenrn()
        parser.AddParsedSubObject(newChkTokenNoGenrn)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24275, 351, True))
        Dim newChkBlckRefund As HtmlInputCheckBox = Me.__BuildControlChkBlckRefund()
        parser.AddParsedSubObject(newChkBlckRefund)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24626, 371, True))
        Dim newChkBlockcrbillnonregpat As HtmlInputCheckBox = Me.__BuildControlChkBlockcrbillnonregpat()
        parser.AddParsedSubObject(newChkBlockcrbillnonregpat)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24997, 396, True))
        Dim newDdlAliasEntry As DropDownList = Me.__BuildControlddlAliasEntry()
        parser.AddParsedSubObject(newDdlAliasEntry)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25393, 417, True))
        Dim newDrpPendReq As DropDownList = Me.__BuildControlDrpPendReq()
        parser.AddParsedSubObject(newDrpPendReq)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25810, 473, True))
        Dim newChkRateEdit As HtmlInputCheckBox = Me.__BuildControlchkRateEdit()
        parser.AddParsedSubObject(newChkRateEdit)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26283, 291, True))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSave() As Button
        Dim ctrl As New Button()
        Me.btnSave = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnSave"
        ctrl.AccessKey = "S"
        ctrl.Text = "Save [Alt+S]"
        ctrl.CssClass = "NewButton"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 5px; height: 30px; width: 100px;")
        ctrl.TabIndex = 4
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDiv1() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.Div1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Div1"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 0px;margin-left:40%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "ftr_btn")
        Dim newBtnSave As Button
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        newBtnSave = Me.__BuildControlbtnSave()
        parser.AddParsedSubObject(newBtnSave)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26574, 2467, True))
        Dim newTxtDescription As HtmlInputText = Me.__BuildControltxtDescription()
        parser.AddParsedSubObject(newTxtDescription)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Dim newHidBcCode As HtmlInputHidden = Me.__BuildControlhidBcCode()
        parser.AddParsedSubObject(newHidBcCode)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29041, 449, True))
        Dim newTxtShName As HtmlInputText = Me.__BuildControltxtShName()
        parser.AddParsedSubObject(newTxtShName)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29490, 446, True))
        Dim newTxtAddress1 As HtmlInputText = Me.__BuildControltxtAddress1()
        parser.AddParsedSubObject(newTxtAddress1)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29936, 385, True))
        Dim newTxtAddress2 As HtmlInputText = Me.__BuildControltxtAddress2()
        parser.AddParsedSubObject(newTxtAddress2)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30321, 385, True))
        Dim newTxtAddress3 As HtmlInputText = Me.__BuildControltxtAddress3()
        parser.AddParsedSubObject(newTxtAddress3)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30706, 385, True))
        Dim newTxtAddress4 As HtmlInputText = Me.__BuildControltxtAddress4()
        parser.AddParsedSubObject(newTxtAddress4)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31091, 453, True))
        Dim newTxtOutlet As HtmlInputText = Me.__BuildControltxtOutlet()
        parser.AddParsedSubObject(newTxtOutlet)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Dim newHidOutlet As HtmlInputHidden = Me.__BuildControlhidOutlet()
        parser.AddParsedSubObject(newHidOutlet)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31544, 452, True))
        Dim newTxtItemCategory As HtmlInputText = Me.__BuildControltxtItemCategory()
        parser.AddParsedSubObject(newTxtItemCategory)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Dim newHidItemCategory As HtmlInputHidden = Me.__BuildControlhidItemCategory()
        parser.AddParsedSubObject(newHidItemCategory)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31996, 556, True))
        Dim newDdlBillFormat As DropDownList = Me.__BuildControlddlBillFormat()
        parser.AddParsedSubObject(newDdlBillFormat)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td>FW&nbsp;Skip</td>" & vbCrLf & "                                                <td>"))
        Dim newTxtBillFWSkip As HtmlInputText = Me.__BuildControltxtBillFWSkip()
        parser.AddParsedSubObject(newTxtBillFWSkip)
        parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                                <td>BW&nbsp;Skip</td>" & vbCrLf & "                                                <td>"))
        Dim newTxtBillBWSkip As HtmlInputText = Me.__BuildControltxtBillBWSkip()
        parser.AddParsedSubObject(newTxtBillBWSkip)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32552, 463, True))
        Dim newDdlAdvFormat As DropDownList = Me.__BuildControlddlAdvFormat()
        parser.AddParsedSubObject(newDdlAdvFormat)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td>FW&nbsp;Skip</td>" & vbCrLf & "                                                <td>"))
        Dim newTxtAdvFWSkip As HtmlInputText = Me.__BuildControltxtAdvFWSkip()
        parser.AddParsedSubObject(newTxtAdvFWSkip)
        parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                                <td>BW&nbsp;Skip</td>" & vbCrLf & "                                                <td>"))
        Dim newTxtAdvBWSkip As HtmlInputText = Me.__BuildControltxtAdvBWSkip()
        parser.AddParsedSubObject(newTxtAdvBWSkip)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33015, 408, True))
        Dim newChkPrepritnt As HtmlInputCheckBox = Me.__BuildControlchkPrepritnt()
        parser.AddParsedSubObject(newChkPrepritnt)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33423, 342, True))
        Dim newChkColorpritnt As HtmlInputCheckBox = Me.__BuildControlchkColorpritnt()
        parser.AddParsedSubObject(newChkColorpritnt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td>Status</td>" & vbCrLf & "                                              " & vbCrLf & "                                                <td>"))
        Dim newDdlStatus As DropDownList = Me.__BuildControlddlStatus()
        parser.AddParsedSubObject(newDdlStatus)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33765, 415, True))
        Dim newDdlPendRefReq As DropDownList = Me.__BuildControlddlPendRefReq()
        parser.AddParsedSubObject(newDdlPendRefReq)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34180, 484, True))
        Dim newDdlNonRegisterd As DropDownList = Me.__BuildControlddlNonRegisterd()
        parser.AddParsedSubObject(newDdlNonRegisterd)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34664, 475, True))
        Dim newTxtWebPath As HtmlInputText = Me.__BuildControltxtWebPath()
        parser.AddParsedSubObject(newTxtWebPath)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(35139, 451, True))
        Dim newChkPttype As HtmlInputCheckBox = Me.__BuildControlchkPttype()
        parser.AddParsedSubObject(newChkPttype)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                "))
        Dim newTbLong1 As HtmlTableCell = Me.__BuildControltbLong1()
        parser.AddParsedSubObject(newTbLong1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Dim newTbLong2 As HtmlTableCell = Me.__BuildControltbLong2()
        parser.AddParsedSubObject(newTbLong2)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(35590, 412, True))
        Dim newDdlBillGenrnBased As DropDownList = Me.__BuildControlddlBillGenrnBased()
        parser.AddParsedSubObject(newDdlBillGenrnBased)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36002, 460, True))
        Dim newChkSepCashCounter As HtmlInputCheckBox = Me.__BuildControlchkSepCashCounter()
        parser.AddParsedSubObject(newChkSepCashCounter)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36462, 745, True))
        Dim newChkCash As HtmlInputCheckBox = Me.__BuildControlchkCash()
        parser.AddParsedSubObject(newChkCash)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37207, 367, True))
        Dim newChkOpcredit As HtmlInputCheckBox = Me.__BuildControlchkOpcredit()
        parser.AddParsedSubObject(newChkOpcredit)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37574, 434, True))
        Dim newChkCredit As HtmlInputCheckBox = Me.__BuildControlchkCredit()
        parser.AddParsedSubObject(newChkCredit)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38008, 367, True))
        Dim newChkInpatient As HtmlInputCheckBox = Me.__BuildControlchkInpatient()
        parser.AddParsedSubObject(newChkInpatient)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38375, 452, True))
        Dim newChkComp As HtmlInputCheckBox = Me.__BuildControlchkComp()
        parser.AddParsedSubObject(newChkComp)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38827, 906, True))
        Dim newDdlBillNoType As DropDownList = Me.__BuildControlddlBillNoType()
        parser.AddParsedSubObject(newDdlBillNoType)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(39733, 1131, True))
        Dim newTxtCashBill As HtmlInputText = Me.__BuildControltxtCashBill()
        parser.AddParsedSubObject(newTxtCashBill)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>                                                " & vbCrLf & "                                                <td>"))
        Dim newTxtCashRefund As HtmlInputText = Me.__BuildControltxtCashRefund()
        parser.AddParsedSubObject(newTxtCashRefund)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(40864, 335, True))
        Dim newTxtCreditBill As HtmlInputText = Me.__BuildControltxtCreditBill()
        parser.AddParsedSubObject(newTxtCreditBill)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>                                                " & vbCrLf & "                                                <td>"))
        Dim newTxtCreditRefund As HtmlInputText = Me.__BuildControltxtCreditRefund()
        parser.AddParsedSubObject(newTxtCreditRefund)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41199, 342, True))
        Dim newTxtCompBill As HtmlInputText = Me.__BuildControltxtCompBill()
        parser.AddParsedSubObject(newTxtCompBill)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>                                                " & vbCrLf & "                                                <td>"))
        Dim newTxtCompRefund As HtmlInputText = Me.__BuildControltxtCompRefund()
        parser.AddParsedSubObject(newTxtCompRefund)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41541, 339, True))
        Dim newTxtInBill As HtmlInputText = Me.__BuildControltxtInBill()
        parser.AddParsedSubObject(newTxtInBill)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>                                                " & vbCrLf & "                                                <td>"))
        Dim newTxtInRefund As HtmlInputText = Me.__BuildControltxtInRefund()
        parser.AddParsedSubObject(newTxtInRefund)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41880, 351, True))
        Dim newDdlLabOutlet As DropDownList = Me.__BuildControlddlLabOutlet()
        parser.AddParsedSubObject(newDdlLabOutlet)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(42231, 358, True))
        Dim newDdlRdOutlet As DropDownList = Me.__BuildControlddlRdOutlet()
        parser.AddParsedSubObject(newDdlRdOutlet)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(42589, 379, True))
        Dim newChkReturn As HtmlInputCheckBox = Me.__BuildControlchkReturn()
        parser.AddParsedSubObject(newChkReturn)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(42968, 389, True))
        Dim newTxtStartDate As HtmlInputText = Me.__BuildControltxtStartDate()
        parser.AddParsedSubObject(newTxtStartDate)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43357, 387, True))
        Dim newChkIPRateEdit As HtmlInputCheckBox = Me.__BuildControlchkIPRateEdit()
        parser.AddParsedSubObject(newChkIPRateEdit)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43744, 382, True))
        Dim newTxtDecimal As HtmlInputText = Me.__BuildControltxtDecimal()
        parser.AddParsedSubObject(newTxtDecimal)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44126, 384, True))
        Dim newTxtCrround As HtmlInputText = Me.__BuildControltxtCrround()
        parser.AddParsedSubObject(newTxtCrround)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44510, 419, True))
        Dim newDdlIpPayment As DropDownList = Me.__BuildControlddlIpPayment()
        parser.AddParsedSubObject(newDdlIpPayment)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44929, 353, True))
        Dim newTxtCINNo As HtmlInputText = Me.__BuildControltxtCINNo()
        parser.AddParsedSubObject(newTxtCINNo)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45282, 745, True))
        Dim newChkPartialPayment As CheckBox = Me.__BuildControlchkPartialPayment()
        parser.AddParsedSubObject(newChkPartialPayment)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46027, 354, True))
        Dim newDdlOpCounter As DropDownList = Me.__BuildControlddlOpCounter()
        parser.AddParsedSubObject(newDdlOpCounter)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46381, 355, True))
        Dim newDdlIpCounter As DropDownList = Me.__BuildControlddlIpCounter()
        parser.AddParsedSubObject(newDdlIpCounter)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46736, 430, True))
        Dim newTab2Contents As HtmlGenericControl = Me.__BuildControltab_2_contents()
        parser.AddParsedSubObject(newTab2Contents)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47166, 427, True))
        Dim newDiv1 As HtmlGenericControl = Me.__BuildControlDiv1()
        parser.AddParsedSubObject(newDiv1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        Me.UpdatePanel1 = ctrl
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control11))
        ctrl.ID = "UpdatePanel1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As New HtmlForm()
        Me.form1 = ctrl
        ctrl.ID = "form1"
        Dim newScriptManager1 As ScriptManager
        Dim newUpdatePanel1 As UpdatePanel
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        newScriptManager1 = Me.__BuildControlScriptManager1()
        parser.AddParsedSubObject(newScriptManager1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        newUpdatePanel1 = Me.__BuildControlUpdatePanel1()
        parser.AddParsedSubObject(newUpdatePanel1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As billing_billingparameter_aspx)
        Me.InitializeCulture()
        Dim newHead As HtmlHead
        Dim newDivPatientTitle As HtmlGenericControl
        Dim newForm1 As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        newHead = Me.__BuildControl__control2()
        parser.AddParsedSubObject(newHead)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        newDivPatientTitle = Me.__BuildControldivPatientTitle()
        parser.AddParsedSubObject(newDivPatientTitle)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47593, 420, True))
        newForm1 = Me.__BuildControlform1()
        parser.AddParsedSubObject(newForm1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>"))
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
        Return -1733369894
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
