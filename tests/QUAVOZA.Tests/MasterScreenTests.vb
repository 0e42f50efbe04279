Imports System.Xml

Public Class MasterScreenTests
    Inherits ProgramTest

    ''' <summary>
    ''' Reloads the configuration file from the test folder on every call, so assertions see what
    ''' the screen wrote to disk rather than the form's own state. strPath is an XPath relative to
    ''' the root element. A path that matches nothing makes SelectSingleNode return Nothing and the
    ''' call fails.
    ''' </summary>
    Private Function ConfigValue(ByVal strPath As String) As String
        Dim objXml As New XmlDocument
        objXml.Load(Path.Combine(Folder, common.cQuavozaConfFile))
        Return objXml.DocumentElement.SelectSingleNode(strPath).InnerText
    End Function

    <Fact>
    Public Sub SettingsScreenShowsAndSavesTheConfig()
        Dim objConfig As New config
        objConfig.Show()
        ' The two boxes already hold the stored settings right after Show, before anything is
        ' edited.
        Assert.Equal("法医学教室", objConfig.txtForensicMedicineName.Text)
        Assert.Equal("hoigaku", objConfig.txtPassword.Text)

        objConfig.txtForensicMedicineName.Text = "第二法医学教室"
        objConfig.txtDoctorCity.Text = "港区"
        objConfig.btnEntry.PerformClick()
        ' A save counts as successful when ReturnFlg is true and no message was shown. The three
        ' file reads then check that both edited fields reached the file. They also check that the
        ' password is stored as a fixed value different from the text the box displayed.
        Assert.True(objConfig.ReturnFlg)
        Assert.Empty(Messages)
        Assert.Equal("第二法医学教室", ConfigValue("forensic_medicine/name"))
        Assert.Equal("港区", ConfigValue("doctor/address/city"))
        Assert.Equal("aG9pZ2FrdQ==", ConfigValue("connectdb/password"))
    End Sub

    <Fact>
    Public Sub SettingsScreenRefusesAnEmptyInstitutionName()
        Dim objConfig As New config
        objConfig.Show()
        objConfig.txtForensicMedicineName.Text = ""
        objConfig.btnEntry.PerformClick()
        ' An empty name produces exactly one message and ReturnFlg stays false. The file keeps the
        ' old name, so the check happens before anything is written.
        Assert.Equal({"法医学教室の名称が未入力です。"}, Messages)
        Assert.False(objConfig.ReturnFlg)
        Assert.Equal("法医学教室", ConfigValue("forensic_medicine/name"))
    End Sub

    <Fact>
    Public Sub ConnectionTestKnowsTheDatabasePassword()
        Dim objConfig As New config
        objConfig.Show()
        ' The button is hidden on the screen; its handler is run as a click would.
        Invoke(objConfig, "btnConnectionTest_Click", Nothing, EventArgs.Empty)
        ' The first run used the password loaded at Show and succeeded. The second run reports the
        ' database's refusal, so the handler reads the box's current text.
        objConfig.txtPassword.Text = "wrong"
        Invoke(objConfig, "btnConnectionTest_Click", Nothing, EventArgs.Empty)
        Assert.Equal("データベース接続に成功しました。", Messages(0))
        Assert.Contains("Not a valid password.", Messages(1))
        ' Exactly one message per handler run.
        Assert.Equal(2, Messages.Count)
    End Sub

    <Fact>
    Public Sub DoctorRegisterAddsChangesDeletesAndSelects()
        Dim objDoctor As New frmDoctor
        objDoctor.Show()
        ' With no row being edited, each press of Update inserts a new doctor, so three presses
        ' give three grid rows.
        For Each strName As String() In {New String() {"山田", "太郎"}, New String() {"佐藤", "花子"}, New String() {"鈴木", "一郎"}}
            objDoctor.txtSurname.Text = strName(0)
            objDoctor.txtName.Text = strName(1)
            objDoctor.btnUpdate.PerformClick()
        Next
        Assert.Equal(3, objDoctor.grdList.Rows.Count)

        ' Row 1 is the second doctor added. Edit loads its names into the boxes, and the following
        ' Update changes only the given name of that same record.
        SelectRow(objDoctor.grdList, 1)
        objDoctor.btnEdit.PerformClick()
        Assert.Equal("佐藤", objDoctor.txtSurname.Text)
        objDoctor.txtName.Text = "春子"
        objDoctor.btnUpdate.PerformClick()

        ' A delete in edit mode leaves edit mode: the next entry is added, and the doctor that
        ' moves up to the deleted row keeps its name.
        SelectRow(objDoctor.grdList, 0)
        objDoctor.btnEdit.PerformClick()
        objDoctor.btnDelete.PerformClick()
        Assert.Equal({"削除されますが、よろしいですか？"}, Messages)
        objDoctor.txtSurname.Text = "田中"
        objDoctor.txtName.Text = "次郎"
        objDoctor.btnUpdate.PerformClick()

        Dim objDoctors As New clsDoctor
        Assert.True(objDoctors.selectData(""))
        Assert.Equal(3, objDoctors.ItemsCount)
        ' After the first doctor is deleted, the edited doctor with code "002" comes first and the
        ' newly added one is third. Three doctors remain, yet the highest code is "005".
        Assert.Equal("002", objDoctors.Items(0).strCode)
        Assert.Equal("春子", objDoctors.Items(0).strName)
        Assert.Equal("次郎", objDoctors.Items(2).strName)
        Assert.Equal("005", objDoctors.getMaxCode())

        ' Row 1 now holds code "003", because row 0 became "002" after the delete. Select hands
        ' back the choice through SelectFlg, Code and Surname.
        SelectRow(objDoctor.grdList, 1)
        objDoctor.btnSelect.PerformClick()
        Assert.True(objDoctor.SelectFlg)
        Assert.Equal("003", objDoctor.Code)
        Assert.Equal("鈴木", objDoctor.Surname)
    End Sub

    <Fact>
    Public Sub DoctorRegisterRefusesAnEmptyName()
        Dim objDoctor As New frmDoctor
        objDoctor.Show()
        objDoctor.txtSurname.Text = "山田"
        objDoctor.btnUpdate.PerformClick()
        ' A surname without a given name is refused with one message, and nothing reaches the
        ' grid.
        Assert.Equal({"名前が未入力です。"}, Messages)
        Assert.Equal(0, objDoctor.grdList.Rows.Count)
    End Sub
End Class
