Imports Xunit

Public Class CopyTests

    <Fact>
    Public Sub TransferCopiesTheFromDoctorsFavouritesToTheToDoctorAndShowsHisList()
        Dim page As New PageSession("D004")
        ' Copy opens the copy panel, whose from-doctor box the next assertion looks for.
        page.Post("btCopy", "Copy", "hidHeight", "40")
        Assert.Contains("id=""txtCopyDocFrom""", page.Html)
        ' The hidden fields carry the doctor codes. After the transfer the page shows the
        ' receiving doctor, and his grid lists the favourites he holds after the copy.
        page.Post("btTrnsfer", "Transfer", "txtCopyDocFrom", "John Mathew", "hidCopyDocFrom", "D002", "txtCopyDocTo", "Samuel Okafor", "hidCopyDocTo", "D004")
        Assert.Contains("ShowSuccess();", page.Html)
        Assert.Contains("value=""Samuel Okafor""", page.Html)
        Assert.Equal({"3|Blood Sugar Fasting|2|Y", "11|HbA1c|1|Y", "28|Urine Routine|1|Y"}, page.Rows().Where(Function(r) r.EndsWith("Y")))
        page.Post("btCopy", "Copy", "hidHeight", "40")
        ' Only the name was typed, and the from-doctor code is empty, so the transfer ends in the
        ' error message.
        page.Post("btTrnsfer", "Transfer", "txtCopyDocFrom", "Meera", "hidCopyDocFrom", "", "txtCopyDocTo", "Samuel Okafor", "hidCopyDocTo", "D004")
        Assert.Contains("ShowError('Error','Items Cannot be Saved.');", page.Html)
    End Sub

    <Fact>
    Public Sub ClearGoesBackToTheSignedInDoctorWithAnEmptyGridAndFilter()
        Dim page As New PageSession("D001")
        page.Post("btnSearch", "Search", "txtProcedure", "urine", "txtDoctor", "John Mathew", "hidDoctor", "D002")
        ' btnCancel posts back through __EVENTTARGET. Clear brings back D001, shown as "Anita
        ' Rao", empties the procedure filter and leaves no rows.
        page.Post("__EVENTTARGET", "btnCancel")
        Assert.Contains("value=""Anita Rao""", page.Html)
        Assert.Contains("id=""hidDoctor"" type=""hidden"" value=""D001""", page.Html)
        Assert.DoesNotContain("urine", page.Html)
        Assert.Empty(page.Rows())
    End Sub

    <Fact>
    Public Sub DoctorLookupOffersTheDoctorsWhoseNameHoldsTheText()
        Dim page As New PageSession("D001")
        ' The page's client carries the session cookie, so the sign-in check passes. "mat" matches
        ' inside the name, and the name comes back in proper case.
        Assert.Equal("[{""DoCode"":""D002"",""DocName"":""John Mathew""}]", page.Client.GetStringAsync(PageSession.Site & "/EMR/DoctorLookup.ashx?q=mat").Result)
    End Sub
End Class
