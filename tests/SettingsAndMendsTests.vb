''' <summary>
''' The rules restored by the mends: the settings store, a formula field, mail-merge lines.
''' </summary>
<Collection("Program")>
Public Class SettingsAndMendsTests

    <Fact>
    Public Sub A_setting_saved_twice_reads_back_its_newer_value_at_the_next_start()
        Run(Sub()
                common.globalSettings.PO_Name = "North"
                common.globalSettings.SaveSettings()
                common.globalSettings.PO_Name = "South"
                common.globalSettings.PO_Password = "secret"
                common.globalSettings.SaveSettings()
            End Sub)
        Dim settings As New RegistrySettings()
        Assert.Equal("South", settings.PO_Name)
        ' The post office password reads back, but is not stored as typed.
        Assert.Equal("secret", settings.PO_Password)
        Assert.NotEqual("secret", New CSettings(False).GetSetting(Environment.UserName, "Post Office", "Password", ""))
    End Sub

    <Fact>
    Public Sub A_formula_field_is_computed_from_the_opportunitys_fields()
        Dim o As New Opportunity
        Dim amount As String = common.globalLabels.Label(common.globalLabels.AmountIndex)
        o.Data(common.globalLabels.AmountIndex) = "1500"
        o.Data(common.globalLabels.QuantityIndex) = "3"
        Assert.Equal("4500", common.globalLabels.Calculation.EvaluateExpression("[" & amount & "] * [" & common.globalLabels.QuantityIndex & "]", o))
        Assert.Equal("", common.globalLabels.Calculation.EvaluateExpression("[" & amount & "] *", o))
    End Sub

    <Fact>
    Public Sub Mail_merge_puts_the_labels_and_one_line_per_selected_opportunity_on_the_clipboard()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("Acme deal", "Globex deal", "Initech deal")
                ' Each line has its own contact's names and its own address, street 2 included.
                Dim acme As Opportunity = CType(w.Pipeline.Opportunities(1), Opportunity)
                acme.Data(common.globalLabels.ContactIndex) = "Jo Jones"
                acme.Data(common.globalLabels.AddressIndex) = "1 Main St" & vbCrLf & "Suite 5" & vbCrLf & "Springfield, IL 62704"
                CType(w.Pipeline.Opportunities(3), Opportunity).Data(common.globalLabels.AddressIndex) = "2 Elm St" & vbCrLf & "Dover, DE 19901"
                ' A five-line address keeps its street, city and country.
                CType(w.Pipeline.Opportunities(2), Opportunity).Data(common.globalLabels.AddressIndex) = "Globex" & vbCrLf & "Floor 2" & vbCrLf & "3 Oak St" & vbCrLf & "Salem, OR 97301" & vbCrLf & "Canada"
                w.ListView1.Items(0).Selected = True
                w.ListView1.Items(1).Selected = True
                w.ListView1.Items(2).Selected = True
                Answer(Of formJournalEntry)(Sub(f) f.DialogResult = DialogResult.OK)
                w.Opportunity_MailMerge_Contacts(False)
                Dim lines() As String = Split(Clipboard.GetText, vbCrLf)
                Assert.Equal(4, lines.Length)
                Assert.Equal(New Opportunity().Mailmerge_Contact_Labels(","), lines(0))
                Assert.StartsWith("Jo,Jones,1 Main St,Suite 5,", lines(1))
                Assert.Contains(",3 Oak St,Salem,OR,97301,Canada", lines(2))
                Assert.StartsWith(",,2 Elm St,,", lines(3))
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
    End Sub

End Class
