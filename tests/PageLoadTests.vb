Imports System.Net
Imports Xunit

Public Class PageLoadTests
    Public Sub New()
        CreateHospital("T1")
    End Sub

    <Fact>
    Public Sub Open_ShowsTheOutletsCounterSettings()
        Scalar("UPDATE billcounter SET bcc_desc = 'OPEN TEST', bcn_for = 5, bcc_billform = '23', bcc_cashtype = 'Y', bcd_stockdate = '2026-08-15' WHERE bc_code = 'T1';" &
            " UPDATE counter SET bcc_partialpay_ipcounter = 'T1i' WHERE cn_code = 'T1o'")
        Dim browser As New Browser
        browser.SignIn("T1", "T1", "T1o")
        Dim fields As Dictionary(Of String, String) = browser.Fields()
        Assert.Equal("OPEN TEST", fields("txtDescription"))
        Assert.Equal("5", fields("txtBillFWSkip"))
        ' bcn_back was never set, so its box is empty rather than 0.
        Assert.Equal("", fields("txtBillBWSkip"))
        ' The stored 2026-08-15 comes back as day/month/year.
        Assert.Equal("15/08/2026", fields("txtStartDate"))
        Assert.Equal("23", fields("ddlBillFormat"))
        Assert.Equal("on", fields("chkCash"))
        ' An unchecked box posts nothing, so Fields has no key for it.
        Assert.False(fields.ContainsKey("chkCredit"))
        Assert.Equal("T1i", fields("ddlIpCounter"))
        ' CreateHospital set laboutlet to T1.
        Assert.Equal("T1", fields("ddlLabOutlet"))
        Assert.Contains(">Test Type</option>", browser.Html)
    End Sub

    <Fact>
    Public Sub NoSession_IsSentToTheLoginUrl()
        ' Without following redirects, the missing session shows as a 302 to the configured login
        ' URL.
        Dim response As Http.HttpResponseMessage = New Browser(followRedirects:=False).Get(PagePath)
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/Login.aspx", response.Headers.Location.OriginalString)
    End Sub

    <Fact>
    Public Sub OutletWithoutBillCounter_SaysNoDataFound()
        Dim browser As New Browser
        ' Outlet T1x exists but has no bill counter, so the page finds no parameter row and leaves
        ' hidBcCode empty.
        browser.SignIn("T1", "T1x", "T1o")
        Assert.Contains("ShowError('Error','No Data Found');", browser.Html)
        Assert.Equal("", browser.Fields()("hidBcCode"))
    End Sub
End Class
