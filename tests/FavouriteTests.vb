Imports System.IO
Imports Xunit

Public Class FavouriteTests

    <Fact>
    Public Sub SearchListsEveryProcedureWithTheDoctorsFavouritesTickedWithTheirOrder()
        Dim page As New PageSession("D001")
        ' The value of hidHeight sets the rows per page. At 40, all 30 procedures fit on one page.
        page.Post("btnSearch", "Search", "hidHeight", "40")
        Dim rows As List(Of String) = page.Rows()
        Assert.Equal(30, rows.Count)
        ' Rows are numbered by name. A procedure that is not a favourite has an empty sort order
        ' and N.
        Assert.Equal("1|Blood Culture||N", rows(0))
        ' Favourites keep their alphabetical SLNO and show their own sort order in the third
        ' column.
        Assert.Equal({"7|Complete Blood Count|2|Y", "12|Lipid Profile|1|Y", "24|Thyroid Profile|3|Y"}, rows.Where(Function(r) r.EndsWith("Y")))
    End Sub

    <Fact>
    Public Sub ViewFavouritesListsOnlyTheDoctorsFavouritesInTheirOrder()
        Dim page As New PageSession("D001")
        ' In view mode SLNO follows the sort order, then the name, as in
        ' LoadProcedureForFavourite's ROW_NUMBER.
        page.Post("__EVENTTARGET", "btnViewFavourites")
        Assert.Equal({"1|Lipid Profile|1|Y", "2|Complete Blood Count|2|Y", "3|Thyroid Profile|3|Y"}, page.Rows())
    End Sub

    <Fact>
    Public Sub TheTypedTextNarrowsSearchAndFavourites()
        Dim page As New PageSession("D001")
        page.Post("btnSearch", "Search", "txtProcedure", "blood")
        ' The text matches anywhere in the name, so Complete Blood Count is included, ticked with
        ' its order 2.
        Assert.Equal({"1|Blood Culture||N", "2|Blood Grouping||N", "3|Blood Sugar Fasting||N", "4|Blood Sugar Post Prandial||N",
                      "5|Blood Urea||N", "6|Complete Blood Count|2|Y"}, page.Rows())
        page.Post("__EVENTTARGET", "btnViewFavourites", "txtProcedure", "profile")
        ' The filter narrows the favourites too, and the numbering restarts at 1.
        Assert.Equal({"1|Lipid Profile|1|Y", "2|Thyroid Profile|3|Y"}, page.Rows())
    End Sub

    <Fact>
    Public Sub SaveAddsUpdatesAndRemovesFavouritesThenReloads()
        Dim page As New PageSession("D003")
        page.Post("btnSearch", "Search", "hidHeight", "40")
        Dim esr As String = page.RowOf("ESR"), haemoglobin As String = page.RowOf("Haemoglobin")
        ' RowOf gives each row's input prefix. Ticking ESR with order 2 and Haemoglobin with order
        ' 1 saves both, and the search grid reloads with them ticked.
        page.Post("btSave", "Save", esr & "chkMark", "on", esr & "txtSortOrder", "2", haemoglobin & "chkMark", "on", haemoglobin & "txtSortOrder", "1")
        Assert.Contains("ShowSuccess();", page.Html)
        Assert.Equal({"9|ESR|2|Y", "10|Haemoglobin|1|Y"}, page.Rows().Where(Function(r) r.EndsWith("Y")))

        page.Post("__EVENTTARGET", "btnViewFavourites")
        ' In view mode Haemoglobin comes first because its sort order is 1.
        Assert.Equal({"1|Haemoglobin|1|Y", "2|ESR|2|Y"}, page.Rows())
        esr = page.RowOf("ESR")
        haemoglobin = page.RowOf("Haemoglobin")
        ' Nothing drops ESR's checkbox from the form, so it is saved as unticked and removed.
        ' Haemoglobin's order changes to 4, and the favourites view reloads.
        page.Post("btSave", "Save", esr & "chkMark", Nothing, haemoglobin & "txtSortOrder", "4")
        Assert.Equal({"1|Haemoglobin|4|Y"}, page.Rows())
    End Sub

    <Fact>
    Public Sub SaveWarnsWhenNothingIsTickedNowOrBeforeAndWhenTheGridIsEmpty()
        Dim page As New PageSession("D002")
        ' The grid is empty at open, so there is nothing to save.
        page.Post("btSave", "Save")
        Assert.Contains("ShowError('Warning','No data to save.');", page.Html)
        page.Post("btnSearch", "Search", "txtProcedure", "urine")
        page.Post("btSave", "Save")
        ' None of the urine rows is ticked for D002, either now or before, so Save asks for a
        ' selection.
        Assert.Contains("ShowError('Warning','Please select any item');", page.Html)
    End Sub

    <Fact>
    Public Sub SearchAndViewWarnWithoutADoctor()
        Dim page As New PageSession("D001")
        ' The doctor name is cleared while hidDoctor still holds D001, and the search is refused.
        page.Post("btnSearch", "Search", "txtDoctor", "")
        Assert.Contains("ShowError('Warning','Select a valid doctor');", page.Html)
        page.Post("__EVENTTARGET", "btnViewFavourites", "txtDoctor", "")
        Assert.Contains("ShowError('Warning','Select a valid doctor');", page.Html)
        Assert.Empty(page.Rows())
    End Sub

    <Fact>
    Public Sub PagingKeepsTheModeAndTheRowsAPage()
        Dim page As New PageSession("D001")
        page.Post("btnSearch", "Search", "hidHeight", "10")
        ' Page$2 is the grid's pager argument. At 10 rows a page, the second page shows SLNO 11 to
        ' 20.
        page.Post("__EVENTTARGET", "grdProcedure", "__EVENTARGUMENT", "Page$2")
        Assert.Equal(Enumerable.Range(11, 10), page.Rows().Select(Function(r) CInt(r.Split("|"c)(0))))
        Assert.Equal("12|Lipid Profile|1|Y", page.Rows()(1))

        page.Post("__EVENTTARGET", "btnViewFavourites", "hidHeight", "2")
        page.Post("__EVENTTARGET", "grdProcedure", "__EVENTARGUMENT", "Page$2")
        ' With 2 rows a page, the second page holds only the third favourite, so paging stayed in
        ' view mode.
        Assert.Equal({"3|Thyroid Profile|3|Y"}, page.Rows())
    End Sub

    <Fact>
    Public Sub AFailureIsLoggedAndShown()
        Dim page As New PageSession("D001")
        ' The search runs for the code NOBODY. The save that follows is expected to fail and show
        ' the error.
        page.Post("btnSearch", "Search", "hidDoctor", "NOBODY", "txtProcedure", "ESR")
        page.Post("btSave", "Save", page.RowOf("ESR") & "chkMark", "on")
        Assert.Contains("ShowError('Error','Items Cannot be Saved.');", page.Html)
        ' The path climbs from the test binary to the site's log folder, using the
        ' Log_yyyyMMdd.txt name that AddToLogFile writes.
        Dim log As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../site/App_Data/Log", "Log_" & Date.Now.ToString("yyyyMMdd") & ".txt")
        Assert.Contains("Method : SaveFavourite", File.ReadAllText(log))
    End Sub
End Class
