Imports Xunit

Public Class SaveTests
    Private ReadOnly _browser As New Browser

    ''' <summary>
    ''' Each test gets a fresh hospital T2 whose bill counter has bcn_for 5, bcn_netdecround 3 and a
    ''' stock date, then signs in on it.
    ''' </summary>
    Public Sub New()
        CreateHospital("T2")
        Scalar("UPDATE billcounter SET bcn_for = 5, bcn_netdecround = 3, bcd_stockdate = '2026-01-01' WHERE bc_code = 'T2'")
        _browser.SignIn("T2", "T2", "T2o")
    End Sub

    ''' <summary>
    ''' concat_ws skips NULL arguments, so a NULL stock date removes its field:
    ''' EmptyBoxes_SaveZeroAndNoStockDate expects "TEST COUNTER|0|0|N|N|" with no date between 0 and
    ''' N.
    ''' </summary>
    Private Function Stored() As String
        Return Scalar("SELECT concat_ws('|', b.bcc_desc, b.bcn_for, b.bcn_netdecround, b.bcd_stockdate, b.bcc_blrefundblckresultentry, b.bcc_blockcreditnonregpat," &
            " m.mhc_blpartialpay, h.hoc_cinnumber, c.bcc_partialpay_opcounter) FROM billcounter b, multihospital m, hospital h, counter c" &
            " WHERE b.bc_code = 'T2' AND m.mh_code = 'T2' AND h.ho_code = 'T2' AND c.cn_code = 'T2o'")
    End Function

    <Fact>
    Public Sub Save_WritesTheFourRows()
        _browser.Save(New Dictionary(Of String, String) From {{"txtDescription", "CHILDREN'S WING"}, {"txtBillFWSkip", "7"}, {"txtStartDate", "15/08/2026"},
            {"chkPartialPayment", "on"}, {"txtCINNo", "CIN2"}, {"ddlOpCounter", "T2o"}})
        Assert.Contains("ShowError('Info','Data Saved Successfully');", _browser.Html)
        ' 7 comes from the post and 3 is the unchanged decimal box; N|N are the two unchecked
        ' boxes and Y the checked partial payment.
        Assert.Equal("CHILDRENS WING|7|3|2026-08-15|N|N|Y|CIN2|T2o", Stored())
        Dim again As New Browser
        again.SignIn("T2", "T2", "T2o")
        Assert.Equal("15/08/2026", again.Fields()("txtStartDate"))
    End Sub

    <Fact>
    Public Sub EmptyBoxes_SaveZeroAndNoStockDate()
        _browser.Save(New Dictionary(Of String, String) From {{"txtBillFWSkip", ""}, {"txtDecimal", ""}, {"txtStartDate", ""}})
        Assert.StartsWith("TEST COUNTER|0|0|N|N|", Stored())
    End Sub

    <Fact>
    Public Sub SettingsStoredUnderOtherColumns_LoadAsSaved()
        _browser.Save(New Dictionary(Of String, String) From {{"ChkBlckRefund", "on"}, {"ChkBlockcrbillnonregpat", "on"}})
        ' The two adjacent Y are the settings saved under bcc_blrefundblckresultentry and
        ' bcc_blockcreditnonregpat.
        Assert.Contains("|Y|Y|", Stored())
        Dim again As New Browser
        again.SignIn("T2", "T2", "T2o")
        Assert.True(again.Fields().ContainsKey("ChkBlckRefund"))
        Assert.True(again.Fields().ContainsKey("ChkBlockcrbillnonregpat"))
    End Sub

    <Fact>
    Public Sub SaveWithoutParameterRow_WritesNothing()
        Dim browser As New Browser
        ' Outlet T2x has no bill counter, so the save finds no parameter row.
        browser.SignIn("T2", "T2x", "T2o")
        browser.Save(New Dictionary(Of String, String) From {{"txtCINNo", "CIN3"}})
        Assert.Contains("ShowError('Info','Data Cannot Be Saved');", browser.Html)
        ' CIN1 from CreateHospital shows the hospital row was left alone too.
        Assert.Equal("CIN1", Scalar("SELECT hoc_cinnumber FROM hospital WHERE ho_code = 'T2'"))
    End Sub

    <Fact>
    Public Sub ExceptionInSave_IsLoggedAndShownAsNotSaved()
        ' Counting the pieces split on the btnSave_Click marker before and after the save shows
        ' exactly one new log entry.
        Dim logged As Integer = ErrorLog().Split({"Method : btnSave_Click , Exception: "}, StringSplitOptions.None).Length
        ' "x" in the decimal box is not a number, which makes the save throw.
        _browser.Save(New Dictionary(Of String, String) From {{"txtDescription", "NOT SAVED"}, {"txtDecimal", "x"}})
        Dim log As String() = ErrorLog().Split({"Method : btnSave_Click , Exception: "}, StringSplitOptions.None)
        Assert.Equal(logged + 1, log.Length)
        Assert.Contains("Exception Path : " & PagePath, log.Last())
        Assert.Contains("ShowError('Info','Data Cannot Be Saved');", _browser.Html)
        ' The description is unchanged, so nothing of the failed save was written.
        Assert.StartsWith("TEST COUNTER|", Stored())
    End Sub
End Class
