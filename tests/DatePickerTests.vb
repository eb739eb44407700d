Imports Xunit

Public Class DatePickerTests
    Public Sub New()
        CreateHospital("T4")
    End Sub

    <Fact>
    Public Sub DatePicker_RunsAfterTheDateBoxOnLoadAndPartialPostback()
        Dim browser As New Browser
        browser.SignIn("T4", "T4", "T4o")
        ' On first load the datepicker call must come after the txtStartDate input in the page, so
        ' the box exists when it runs.
        Assert.True(browser.Html.IndexOf("datepicker();") > browser.Html.IndexOf("id=""txtStartDate"""))
        browser.Post(New Dictionary(Of String, String) From {{"ddlBillFormat", "97"}}, "ddlBillFormat", throughUpdatePanel:=True)
        ' A partial postback's delta must carry the call again as a startup block.
        Assert.Contains("|scriptStartupBlock|ScriptContentNoTags|datepicker();|", browser.Html)
    End Sub
End Class
