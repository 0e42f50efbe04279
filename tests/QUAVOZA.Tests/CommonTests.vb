''' <summary>
''' Checks the program's wareki date, 12-hour time and string encryption helpers against fixed
''' inputs. It also checks that the configuration file copied in by ProgramTest reads back its
''' shipped values. Both tests build the program objects directly, with no form shown, and depend on
''' the ja-JP culture that the base class sets.
''' </summary>
Public Class CommonTests
    Inherits ProgramTest

    <Fact>
    Public Sub EraDatesAndTwelveHourTimes()
        Dim objCommon As New common
        ' 2019-05-01 is the first day of 令和 (era 5), the day before the last of 平成 (4).
        Assert.Equal(5, objCommon.getEraForWarekiDate(#5/1/2019#))
        Assert.Equal(4, objCommon.getEraForWarekiDate("20190430"))
        Assert.Equal(4, objCommon.getEraForWarekiDate("2019"))
        Assert.Equal(0, objCommon.getEraForWarekiDate("20195"))
        ' December 2026 is 令和8, so the date comes out as year, month and day, two digits each: 08,
        ' 12, 15.
        Assert.Equal("081215", objCommon.getWarekiDate(#12/15/2026#))
        Assert.Equal("令和8年12月15日", objCommon.getWarekiFullDate("20261215"))
        Assert.Equal("8.12", objCommon.getWarekiFullDateForPrint("202612"))
        Assert.Equal(2, objCommon.getTimeKbnFor12Hours(#12:30:00 PM#))
        Assert.Equal("0030", objCommon.getTime12Hours(#12:30:00 PM#))
        Assert.Equal("1:05", objCommon.getTimeFull12HoursForPrint(#1:05:00 PM#))
        Assert.Equal("ほうい", objCommon.stringDecryption(objCommon.stringEncryption("ほうい")))
    End Sub

    <Fact>
    Public Sub ShippedConfigurationIsRead()
        Dim objConfig As New config
        Assert.True(objConfig.getConfigXml())
        Assert.Equal("hoigaku", objConfig.Password)
        Assert.Equal(3, objConfig.ForensicMedicineCode.Length)
        Assert.True(objConfig.AppraisalNo1AutoFlg)
        Assert.StartsWith("http://127.0.0.1:", objConfig.SoapWsdl)
        ' Reading the configuration raised no message box.
        Assert.Empty(Messages)
    End Sub
End Class
