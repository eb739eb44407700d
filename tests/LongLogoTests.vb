Imports Xunit

Public Class LongLogoTests
    Private ReadOnly _browser As New Browser

    Public Sub New()
        CreateHospital("T3")
    End Sub

    ''' <summary>
    ''' Both settings are written before signing in because the page reads them on load.
    ''' </summary>
    Private Sub SignIn(ByVal billFormat As String, ByVal partialPayment As String)
        Scalar("UPDATE billcounter SET bcc_billform = @p0 WHERE bc_code = 'T3'; UPDATE multihospital SET mhc_blpartialpay = @p1 WHERE mh_code = 'T3'", billFormat, partialPayment)
        _browser.SignIn("T3", "T3", "T3o")
    End Sub

    Private Function Shown() As Boolean
        ' The long-logo controls count as shown only when tbLong1 and chkLongLogo are both in the
        ' page.
        Return _browser.Html.Contains("id=""tbLong1""") And _browser.Html.Contains("id=""chkLongLogo""")
    End Function

    <Fact>
    Public Sub ShownForFormat97WithPartialPayment()
        SignIn("97", "Y")
        Assert.True(Shown())
    End Sub

    <Fact>
    Public Sub FollowsPostbacksOfBothControls()
        SignIn("23", "Y")
        Assert.False(Shown())
        _browser.Post(New Dictionary(Of String, String) From {{"ddlBillFormat", "97"}}, "ddlBillFormat")
        Assert.True(Shown())
        ' Posting chkPartialPayment as Nothing drops it from the form, as a browser does for an
        ' unchecked box, so partial payment turns off.
        _browser.Post(New Dictionary(Of String, String) From {{"chkPartialPayment", Nothing}}, "chkPartialPayment")
        Assert.False(Shown())
    End Sub
End Class
