Imports System.Reflection
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Exception

Partial Class EMR_DocLabResults
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Lets a doctor browse lab procedures, mark favourites with a sort order, and copy one
    ''' doctor's favourites to another doctor. Hidden fields carry state across postbacks: hidDoctor
    ''' holds the doctor being edited, hidFav holds the favourites flag of the last load, and
    ''' hidCopyDocFrom/hidCopyDocTo hold the copy source and target. The search and view buttons
    ''' call LoadProcedures, and paging and saving reload with the stored flag. Saving goes through
    ''' SaveFavourite and copying through FavouriteCopyAndSave. Failures are logged through _genFun
    ''' and shown in the browser through RunScript.
    ''' </summary>
    Private _genFun As New GenFunction

    ''' <summary>
    ''' The session is checked on every request. On the first request only, the session doctor is
    ''' looked up and the grid is bound to an empty table, so it renders with no rows until a
    ''' search.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DivLeftSelection.Visible = True

        _genFun.CheckSession()
        If IsPostBack = False Then
            Dim dt As New DataTable()

            hidDoctor.Value = Session.Item("DoCode")
            Dim DoBLL As New DoctorBLL
            Dim Criteria As Criteria
            Dim result As DoctorDto
            Criteria = New Criteria
            Criteria.Add("DoCode", "=", Session.Item("DoCode"), "")
            ' Takes the first match and expects the session doctor code to return at least one
            ' DoctorDto.
            result = DoBLL.Retrieve(Criteria)(0)
            ' ProperCase turns a stored name such as "DR ABC" into "Dr Abc" for display.
            txtDoctor.Value = StrConv(result.DocName, VbStrConv.ProperCase)

            txtDoctor.Focus()


            grdProcedure.DataSource = dt
            grdProcedure.DataBind()
        End If
    End Sub
    ''' <summary>
    ''' The script key joins a timestamp with a random fraction, so several blocks registered in one
    ''' request get different keys and are not merged into one.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String)
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub
    ''' <summary>
    ''' Stores the flag in hidFav, so paging and saving can repeat the same kind of load. It only
    ''' queries when a doctor is set. It returns True even when nothing was loaded and returns False
    ''' only after an exception.
    ''' </summary>
    Private Function LoadProcedures(Optional ByVal bFavourites As Boolean = True) As Boolean
        Dim DocLabResultsBLL As New DocLabResultsBLL()

        Dim dt As DataTable
        hidFav.Value = bFavourites
        Try
            If hidDoctor.Value <> "" Then

                ' Doubling single quotes keeps the search text intact when the BLL puts it in SQL,
                ' for example "a'b" becomes "a''b".
                dt = DocLabResultsBLL.LoadProcedureForFavourite(hidDoctor.Value, txtProcedure.Value.Replace("'", "''"), bFavourites)

                If dt.Rows.Count > 0 Then
                    ' The client-measured height sets the page size when it is above 1, so "15"
                    ' gives 15 rows per page. Because Val("") is 0, a blank value keeps the
                    ' current size.
                    If Val(hidHeight.Value) > 1 Then grdProcedure.PageSize = Val(hidHeight.Value)
                    grdProcedure.DataSource = dt
                    grdProcedure.DataBind()
                    btSave.Visible = True
                Else
                    grdProcedure.DataSource = dt
                    grdProcedure.DataBind()

                End If
            End If
            Return True
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")

            Call RunScript("ShowError('Error','Failed to Load Procedure.');")

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds one DTO for each grid row on the current page, including unchecked rows, so the BLL
    ''' receives the unmarked state too. blnFavs becomes True if any row was marked before
    ''' (hdnPrevValue "Y") or is checked now. This means clearing every earlier favourite still
    ''' saves, but a page that never had a mark is refused.
    ''' </summary>
    Public Function SaveFavourite() As Boolean
        Try
            Dim blnFavs As Boolean
            Dim lst_Dto As New List(Of DocLabResultsDto)
            Dim _BLL As New DocLabResultsBLL()

            For i As Integer = 0 To grdProcedure.Rows.Count - 1

                Dim Result_Dto As New DocLabResultsDto()
                Dim chkMark As HtmlInputCheckBox

                If (CType(grdProcedure.Rows(i).FindControl("hdnPrevValue"), HtmlInputHidden).Value = "Y") Or CType(grdProcedure.Rows(i).FindControl("chkMark"), HtmlInputCheckBox).Checked = True Then
                    blnFavs = True
                End If
                chkMark = CType(grdProcedure.Rows(i).FindControl("chkMark"), HtmlInputCheckBox)
                Result_Dto.Favourite = chkMark.Checked

                Result_Dto.DocCode = hidDoctor.Value.Trim()
                Result_Dto.ProcCode = CType(grdProcedure.Rows(i).FindControl("hidProcedureCode"), HtmlInputHidden).Value.Trim()
                ' A blank sort box leaves the DTO default. Val reads leading digits, so "3a"
                ' becomes 3.
                If CType(grdProcedure.Rows(i).FindControl("txtSortOrder"), HtmlInputControl).Value.Trim() <> "" Then
                    Result_Dto.SortOrder = Val(CType(grdProcedure.Rows(i).FindControl("txtSortOrder"), HtmlInputControl).Value.Trim())
                End If

                lst_Dto.Add(Result_Dto)
            Next

            If blnFavs = False Then
                Call RunScript("ShowError('Warning','Please select any item');")
                Return False
            Else

                _BLL.SaveFavourite(lst_Dto)
                Return True
            End If

        Catch ex As Exception

            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")

            Call RunScript("ShowError('Error','Items Cannot be Saved.');")

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads the favourites of the source doctor and re-saves each one as a favourite of the target
    ''' doctor. A DBNull code becomes "" and a DBNull order becomes 0. It returns True only when the
    ''' source has rows and the BLL save reports success, so a source with no favourites gives
    ''' False.
    ''' </summary>
    Public Function FavouriteCopyAndSave() As Boolean
        Try
            Dim _dtData As DataTable
            Dim lst_Dto As New List(Of DocLabResultsDto)
            Dim _BLL As New DocLabResultsBLL()
            _dtData = _BLL.GetDoctorFavorites(hidCopyDocFrom.Value)
            If _dtData.Rows.Count > 0 Then
                For i As Integer = 0 To _dtData.Rows.Count - 1
                    Dim Result_Dto As New DocLabResultsDto()
                    Result_Dto.DocCode = hidCopyDocTo.Value.Trim()
                    Result_Dto.Favourite = True
                    Result_Dto.ProcCode = IIf(IsDBNull(_dtData.Rows(i)("PD_CODE")) = True, "", _dtData.Rows(i)("PD_CODE"))

                    Result_Dto.SortOrder = IIf(IsDBNull(_dtData.Rows(i)("DLN_ORDER")) = True, 0, _dtData.Rows(i)("DLN_ORDER"))
                    lst_Dto.Add(Result_Dto)
                Next

                If _BLL.SaveFavourite(lst_Dto) Then
                    Return True
                End If
            End If

            Return False
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")

            Call RunScript("ShowError('Error','Failed to Save LabResult Favourites.');")

            Return False
        End Try

    End Function
    ''' <summary>
    ''' hidFav holds the text "True" or "False", which converts back to Boolean when it is passed to
    ''' LoadProcedures.
    ''' </summary>
    Protected Sub grdProcedure_PageIndexChanging(sender As Object, e As GridViewPageEventArgs) Handles grdProcedure.PageIndexChanging
        grdProcedure.PageIndex = e.NewPageIndex
        LoadProcedures(hidFav.Value)
    End Sub
    ''' <summary>
    ''' The check uses the doctor textbox, not hidDoctor. The page index is reset first so a smaller
    ''' result is not shown on a page that no longer exists.
    ''' </summary>
    Protected Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.ServerClick
        DivLeftSelection.Visible = True
        grdProcedure.PageIndex = 0
        If (txtDoctor.Value = "") Then
            Dim dt As New DataTable()
            grdProcedure.DataSource = dt
            grdProcedure.DataBind()
            divCopy.Visible = False
            txtDoctor.Focus()
            Call RunScript("ShowError('Warning','Select a valid doctor');")
        Else
            LoadProcedures(False)
            btCopy.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Clears the grid and the filter, then restores the session doctor with the same lookup
    ''' Page_Load uses.
    ''' </summary>
    Protected Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.ServerClick
        'clear all
        Dim dt As New DataTable()
        grdProcedure.DataSource = dt
        grdProcedure.DataBind()
        divCopy.Visible = False
        btCopy.Visible = True
        btSave.Visible = True
        txtProcedure.Value = ""
        SubHd.Visible = True

        Dim DoBLL As New DoctorBLL
        Dim Criteria As Criteria
        Dim result As DoctorDto
        Criteria = New Criteria
        Criteria.Add("DoCode", "=", Session.Item("DoCode"), "")
        result = DoBLL.Retrieve(Criteria)(0)
        hidDoctor.Value = Session.Item("DoCode")
        txtDoctor.Value = StrConv(result.DocName, VbStrConv.ProperCase)
        txtDoctor.Focus()
    End Sub

    Protected Sub grdProcedure_RowDataBound(ByVal sender As Object, ByVal e As GridViewRowEventArgs) Handles grdProcedure.RowDataBound

    End Sub

    ''' <summary>
    ''' After a successful save, the filter is cleared and the grid reloads with the stored flag so
    ''' it shows the saved marks. SaveFavourite has already reported any failure.
    ''' </summary>
    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click

        If grdProcedure.Rows.Count > 0 Then
            If SaveFavourite() Then
                Call RunScript("ShowSuccess();")
                txtProcedure.Value = ""
                LoadProcedures(hidFav.Value)
            End If
        Else
            Dim dt As New DataTable()
            grdProcedure.DataSource = dt
            grdProcedure.DataBind()
            Call RunScript("ShowError('Warning','No data to save.');")
        End If
    End Sub
    ''' <summary>
    ''' On success, the page switches to the target doctor and clears every copy field before
    ''' reloading. btCopy and SubHd are shown again whether or not the copy worked.
    ''' </summary>
    Protected Sub btTrnsfer_Click(sender As Object, e As EventArgs) Handles btTrnsfer.Click
        If FavouriteCopyAndSave() = True Then
            txtDoctor.Value = txtCopyDocTo.Value
            hidDoctor.Value = hidCopyDocTo.Value
            hidCopyDocFrom.Value = String.Empty
            hidCopyDocTo.Value = String.Empty
            txtCopyDocFrom.Value = String.Empty
            txtCopyDocTo.Value = String.Empty
            LoadProcedures(False)
            divCopy.Visible = False
            btCopy.Visible = True
            btSave.Visible = True
            Call RunScript("ShowSuccess();")
        Else
            Call RunScript("ShowError('Error','Items Cannot be Saved.');")
        End If
        btCopy.Visible = True
        SubHd.Visible = True
    End Sub
    ''' <summary>
    ''' Enters copy mode. Clearing the current doctor forces a new choice before the next search,
    ''' and hiding save, copy and the left selection leaves only the copy panel active.
    ''' </summary>
    Protected Sub btCopy_Click(sender As Object, e As EventArgs) Handles btCopy.Click
        txtCopyDocFrom.Focus()

        hidCopyDocFrom.Value = String.Empty
        hidCopyDocTo.Value = String.Empty
        txtDoctor.Value = String.Empty
        hidDoctor.Value = String.Empty

        Dim dt As New DataTable()
        grdProcedure.DataSource = dt
        grdProcedure.DataBind()
        divCopy.Visible = True
        btCopy.Visible = False
        btSave.Visible = False
        DivLeftSelection.Visible = False
        SubHd.Visible = False
    End Sub
    ''' <summary>
    ''' LoadProcedures is called with its default flag of True, unlike the search button, which
    ''' passes False.
    ''' </summary>
    Protected Sub btnViewFavourites_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewFavourites.ServerClick

        divCopy.Visible = False
        btCopy.Visible = True
        grdProcedure.PageIndex = 0
        btSave.Visible = True
        If (txtDoctor.Value = "") Then
            Dim dt As New DataTable()
            grdProcedure.DataSource = dt
            grdProcedure.DataBind()
            txtDoctor.Focus()
            Call RunScript("ShowError('Warning','Select a valid doctor');")
        Else
            LoadProcedures()
            btCopy.Visible = True
        End If

    End Sub
End Class
