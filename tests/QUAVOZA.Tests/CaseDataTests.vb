''' <summary>
''' Tests clsCorpseDiagnosis directly, with no form, by saving cases made by NewCase and then
''' checking what the listing, the next-number queries, the flag updates and deleteData return.
''' NewCase takes an appraisal number, a sequence, a temporary flag and then field name and value
''' pairs. Listed turns a listing into short strings, so order, search hits and past revisions can
''' be compared as one array. Sql reads corpse_diagnosis rows as text to check what was stored.
''' </summary>
Public Class CaseDataTests
    Inherits ProgramTest

    ''' <summary>
    ''' Asserts that the listing succeeded, then writes each listed case as number-seq, with p
    ''' appended for a past revision (for example 000001-0001p). Only the first ItemsCount entries
    ''' of Items are taken.
    ''' </summary>
    Private Function Listed(ByVal strSearch As String, ByVal blnPast As Boolean, ByVal blnTemporary As Boolean, ByVal strOrder As String) As List(Of String)
        Dim objCases As New clsCorpseDiagnosis
        Assert.True(objCases.selectData(strSearch, blnPast, blnTemporary, strOrder))
        Return objCases.Items.Take(CInt(objCases.ItemsCount)).Select(Function(objCase) objCase.strAppraisalNo1 & "-" & objCase.strSeq & If(objCase.blnPastFlg, "p", "")).ToList()
    End Function

    <Fact>
    Public Sub TemporarySaveTwiceUpdatesItsRowAndDefiniteSaveReplacesIt()
        Dim objCases As New clsCorpseDiagnosis
        Assert.True(objCases.saveCorpseDiagnosisData(NewCase("000001", "0000", True, "person_name", "山田")))
        Assert.True(objCases.saveCorpseDiagnosisData(NewCase("000001", "0000", True, "person_name", "山川")))
        ' Both temporary saves use seq 0000, so the second overwrites the first and leaves one
        ' listed row with the later name.
        Assert.Equal({"000001-0000"}, Listed("", True, True, "1"))
        Assert.True(objCases.selectData("000001", "0000"))
        Assert.Equal("山川", objCases.Items(0).xmlInputData.strPersonName)

        ' With only the temporary 0000 saved, the next seq is 0001. The definite save at 0001
        ' replaces the temporary row, which is no longer listed even with temporary cases
        ' included, and the next seq becomes 0002.
        Assert.Equal("0001", objCases.getMaxSeq("000001"))
        Assert.True(objCases.saveCorpseDiagnosisData(NewCase("000001", "0001", False, "person_name", "山川")))
        Assert.Equal({"000001-0001"}, Listed("", True, True, "1"))
        Assert.Equal("0002", objCases.getMaxSeq("000001"))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ListShowsLatestRevisionsTemporariesOrderAndSearch()
        Dim objCases As New clsCorpseDiagnosis
        objCases.saveCorpseDiagnosisData(NewCase("000001", "0001", False, "person_name", "山田"))
        objCases.saveCorpseDiagnosisData(NewCase("000001", "0002", False, "person_name", "山田"))
        objCases.saveCorpseDiagnosisData(NewCase("000002", "0001", False, "person_name", "佐藤"))
        ' A temporary case may be saved before either date is entered.
        objCases.saveCorpseDiagnosisData(NewCase("000003", "0000", True, "person_name", "鈴木", "diagnosis_date", "", "print_date", ""))

        ' Order 1 lists newer numbers first and order 2 older first. The past revision 000001-0001
        ' and the temporary 000003 are left out with both flags False and come in with both True.
        Assert.Equal({"000002-0001", "000001-0002"}, Listed("", False, False, "1"))
        Assert.Equal({"000001-0002", "000002-0001"}, Listed("", False, False, "2"))
        Assert.Equal({"000003-0000", "000002-0001", "000001-0002", "000001-0001p"}, Listed("", True, True, "1"))
        Assert.Equal({"000002-0001"}, Listed("佐藤", False, True, "1"))
        Assert.Empty(Listed("高橋", True, True, "1"))
    End Sub

    <Fact>
    Public Sub NextNumbersFollowTheSavedOnes()
        Dim objCases As New clsCorpseDiagnosis
        ' The shipped config starts numbering at 000001.
        Assert.Equal("000001", objCases.getMaxAppraisalNo1(6, ""))
        Assert.Equal("A00001", objCases.getMaxAppraisalNo1(6, "A"))
        Assert.Equal("00000001", objCases.getMaxOdmSendNumber("E001"))
        objCases.saveCorpseDiagnosisData(NewCase("000041", "0001", False))
        objCases.saveCorpseDiagnosisData(NewCase("A00007", "0001", False))
        objCases.saveCorpseDiagnosisData(NewCase("B00090", "0001", False))
        ' Each next number is one past the highest saved number with the given prefix: 000041
        ' gives 000042 and A00007 gives A00008. The send number here is 00000091, one past the 90
        ' of B00090.
        Assert.Equal("000042", objCases.getMaxAppraisalNo1(6, ""))
        Assert.Equal("A00008", objCases.getMaxAppraisalNo1(6, "A"))
        Assert.Equal("00000091", objCases.getMaxOdmSendNumber("E001"))
    End Sub

    <Fact>
    Public Sub FlagsAndDeleteTouchOnlyTheirRow()
        Dim objCases As New clsCorpseDiagnosis
        objCases.saveCorpseDiagnosisData(NewCase("000001", "0001", False))
        objCases.saveCorpseDiagnosisData(NewCase("000001", "0002", False))
        ' Only revision 0002 gets the flags. selectData with an empty seq returns both revisions,
        ' with 0002 first.
        Assert.True(objCases.updatePrintFlg("000001", "0002"))
        Assert.True(objCases.updateSendFlg("000001", "0002", "E00100000099"))
        Assert.True(objCases.selectData("000001", ""))
        Assert.Equal(2, objCases.ItemsCount)
        Assert.True(objCases.Items(0).blnPrintFlg AndAlso objCases.Items(0).blnSendFlg)
        Assert.False(objCases.Items(1).blnPrintFlg OrElse objCases.Items(1).blnSendFlg)
        Assert.Equal({"E00100000099"}, Sql("SELECT odm_send_number AS v FROM corpse_diagnosis WHERE send_flg = '1'"))

        Assert.True(objCases.deleteData("000001", "0002", False))
        ' With 0002 gone, 0001 is the latest revision again and is listed without the p mark.
        Assert.Equal({"000001-0001"}, Listed("", True, True, "1"))
        Assert.True(objCases.checkDataExists("000001"))
        Assert.False(objCases.checkDataExists("000001", "0002"))
    End Sub
End Class
