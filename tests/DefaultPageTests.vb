''' <summary>
''' Tests run against the page served at the local URL: one checks that the first response lists
''' three seeded titles, and the other chains postbacks, each built from the previous response, to
''' open a row's edit form, cancel it, then open another row.
''' </summary>
<TestClass>
Public Class DefaultPageTests
    Private Const Url = "http://localhost:8080/Default.aspx"

    ' Posts page back as a click on target does.
    Private Shared Function PostBack(page As String, target As String, argument As String) As String
        Dim form As New Collections.Specialized.NameValueCollection From {{"__EVENTTARGET", target}, {"__EVENTARGUMENT", argument}}
        For Each field In {"__VIEWSTATE", "__EVENTVALIDATION"}
            ' Copies each hidden state field from the last response; when the pattern finds
            ' nothing, the field is sent empty.
            form(field) = Text.RegularExpressions.Regex.Match(page, field & """ value=""([^""]*)").Groups(1).Value
        Next
        Return Text.Encoding.UTF8.GetString(New Net.WebClient().UploadValues(Url, form))
    End Function

    <TestMethod>
    Public Sub GridListsTheRows()
        Dim page = New Net.WebClient().DownloadString(Url)
        For Each title In {"Letter to the bank", "Meeting notes", "Report on sales"}
            StringAssert.Contains(page, title)
        Next
    End Sub

    <TestMethod>
    Public Sub EditShowsTheRowsIdAndCancelClosesIt()
        ' "Edit$0" asks the grid to edit row index 0, whose Id should be 1; "Edit$2" below
        ' likewise expects Id 3.
        Dim page = PostBack(New Net.WebClient().DownloadString(Url), "RadGrid1", "Edit$0")
        StringAssert.Contains(page, "The Dictation Id is 1")
        page = PostBack(page, "RadGrid1$ctl02$cancel", "")
        Assert.IsFalse(page.Contains("Dictation Id"))
        StringAssert.Contains(PostBack(page, "RadGrid1", "Edit$2"), "The Dictation Id is 3")
    End Sub
End Class
