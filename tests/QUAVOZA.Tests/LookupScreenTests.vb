''' <summary>
''' Drives the disease-name lookup and the ICD supplementary-code lookup as a user would. Each test
''' types criteria, clicks search and reads the grid back, then selects a row and checks the values
''' the form exposes after its select button. The Search overloads fill each form's criteria the
''' same way before every query.
''' </summary>
Public Class LookupScreenTests
    Inherits ProgramTest

    ''' <summary>
    ''' Every box is emptied first, so that only the given box filters the search. The names are
    ''' read from grid column 2.
    ''' </summary>
    Private Function Search(ByVal objForm As frmNmain300, ByVal objBox As TextBox, ByVal strText As String) As List(Of String)
        For Each objEach As TextBox In {objForm.txtHyoki, objForm.txtHyoki_kn, objForm.txtKanrino, objForm.txtKokancd, objForm.txtResedencd, objForm.txtIcd10}
            objEach.Text = ""
        Next
        objBox.Text = strText
        objForm.btnSearch.PerformClick()
        Return objForm.grdList.Rows.Cast(Of DataGridViewRow).Select(Function(objRow) CStr(objRow.Cells(2).Value)).ToList()
    End Function

    <Fact>
    Public Sub DiseaseNameSearchFindsByEachFieldAndSelects()
        Dim objForm As New frmNmain300
        objForm.Show()
        Assert.Equal({"くも膜下出血", "脳出血"}, Search(objForm, objForm.txtHyoki, "出血"))
        Assert.Equal({"溺死"}, Search(objForm, objForm.txtHyoki_kn, "ﾃﾞｷ"))
        ' This query returns ten names, so only their count is checked.
        Assert.Equal(10, Search(objForm, objForm.txtKanrino, "200540").Count)
        Assert.Equal({"窒息"}, Search(objForm, objForm.txtKokancd, "AB08"))
        Assert.Equal({"急性心筋梗塞"}, Search(objForm, objForm.txtResedencd, "410"))
        Assert.Equal({"急性心筋梗塞", "虚血性心疾患"}, Search(objForm, objForm.txtIcd10, "I2"))
        Assert.Empty(Search(objForm, objForm.txtHyoki, "骨折"))
        ' Only the search that returned nothing raised a message.
        Assert.Equal({"データが存在しません。"}, Messages)

        Search(objForm, objForm.txtIcd10, "I2")
        ' In the I2 results, row 1 is 虚血性心疾患.
        SelectRow(objForm.grdList, 1)
        objForm.btnSelect.PerformClick()
        Assert.True(objForm.SelectFlg)
        Assert.Equal("I259", objForm.Icd10)
        Assert.Equal("20054002", objForm.Kanrino)
        Assert.Equal("虚血性心疾患", objForm.Hyoki)
    End Sub

    ''' <summary>
    ''' The code box, title combo index and name together filter the search. Codes are read from
    ''' grid column 0.
    ''' </summary>
    Private Function Search(ByVal objForm As frmIcdCommon, ByVal strCode As String, ByVal intTitle As Integer, ByVal strName As String) As List(Of String)
        objForm.txtIcdSupplementaryCode.Text = strCode
        objForm.cboIcdTitleCode.SelectedIndex = intTitle
        objForm.txtName.Text = strName
        objForm.btnSearch.PerformClick()
        Return objForm.grdList.Rows.Cast(Of DataGridViewRow).Select(Function(objRow) CStr(objRow.Cells(0).Value)).ToList()
    End Function

    <Fact>
    Public Sub SupplementaryCodesSearchEnablePlaceAndActivityAndSelect()
        Dim objForm As New frmIcdCommon
        objForm.Show()
        Assert.Equal(6, objForm.cboIcdTitleCode.Items.Count)
        Assert.Equal(11, objForm.cboIcdPlaceCode.Items.Count)
        Assert.Equal(8, objForm.cboIcdActivityCode.Items.Count)

        Assert.Equal({"W01", "W13", "W65"}, Search(objForm, "W", 0, ""))
        Assert.Equal({"X70"}, Search(objForm, "", 4, ""))
        Assert.Equal({"W13"}, Search(objForm, "", 0, "転落"))
        Assert.Empty(Search(objForm, "Z", 0, ""))
        Assert.Equal({"データが存在しません。"}, Messages)

        Search(objForm, "", 0, "")
        Dim intRow As Integer = 0
        ' Each entry gives a code, then whether the place combo and the activity combo are enabled
        ' once that row is selected. R99 enables neither, V03 only the activity combo, and W01
        ' both.
        For Each strCode As String() In {New String() {"R99", "False", "False"}, New String() {"V03", "False", "True"}, New String() {"W01", "True", "True"}}
            SelectRow(objForm.grdList, objForm.grdList.Rows.Cast(Of DataGridViewRow).First(Function(objRow) CStr(objRow.Cells(0).Value) = strCode(0)).Index)
            Assert.Equal(CBool(strCode(1)), objForm.cboIcdPlaceCode.Enabled)
            Assert.Equal(CBool(strCode(2)), objForm.cboIcdActivityCode.Enabled)
        Next
        ' Place index 1 yields code .0, 家（庭）. Activity index 3 yields code 2, 収入のための仕事中.
        objForm.cboIcdPlaceCode.SelectedIndex = 1
        objForm.cboIcdActivityCode.SelectedIndex = 3
        objForm.btnSelect.PerformClick()
        Assert.True(objForm.SelectFlg)
        Assert.Equal("W01", objForm.SupplementaryCode)
        Assert.Equal(".0", objForm.PlaceCode)
        Assert.Equal("家（庭）", objForm.PlaceCodeName)
        Assert.Equal("2", objForm.ActivityCode)
        Assert.Equal("収入のための仕事中", objForm.ActivityCodeName)
    End Sub
End Class
