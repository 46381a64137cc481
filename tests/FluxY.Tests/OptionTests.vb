''' <summary>
''' Tests which controls each option enables or disables, and which keys the number boxes accept.
''' Every test opens a fresh form and sets checkboxes and combo boxes directly, then reads Enabled,
''' Checked or the result of Window.Refuses.
''' </summary>
Public Class OptionTests

    <Fact>
    Public Sub OnlyQLFilesEnableTheAROption()
        Using form = Window.Open()
            ' Only the QL file type enables TypeOfData; MAM switches it back off.
            form.MSDataFileType.SelectedItem = "QL"
            Assert.True(form.TypeOfData.Enabled)
            form.MSDataFileType.SelectedItem = "MAM"
            Assert.False(form.TypeOfData.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EachOptionEnablesAndDisablesItsControls()
        Using form = Window.Open()
            ' Checked first, because InModelFiles depends on it and would otherwise stay disabled.
            form.GenerateModelData.Checked = True
            Dim options As New Dictionary(Of CheckBox, Control()) From {
                {form.Replicate, {form.ReplicateFile, form.BrowseReplicate}},
                {form.inretentiontimefile, {form.RetentionTimeFile, form.BrowseRT}},
                {form.Biomass, {form.BiomassFile, form.BrowseOB}},
                {form.ProtonCorr, {form.ProtonGain, form.ProtonLoss}},
                {form.InModelFiles, {form.ModelFile, form.ModelFileBrowse, form.AppendData}}}
            ' Each option is turned on and then off again; passing c.Name as the message names the
            ' control that failed.
            For Each [option] In options
                [option].Key.Checked = True
                Assert.All([option].Value, Sub(c) Assert.True(c.Enabled, c.Name))
                [option].Key.Checked = False
                Assert.All([option].Value, Sub(c) Assert.False(c.Enabled, c.Name))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ClearingGenerateModelDataClearsInModelFiles()
        Using form = Window.Open()
            form.GenerateModelData.Checked = True
            Assert.True(form.GenerateFormat.Enabled AndAlso form.InModelFiles.Enabled)
            form.InModelFiles.Checked = True
            ' Clearing the parent option must also uncheck InModelFiles, not just disable it, and
            ' must disable all the model-file controls.
            form.GenerateModelData.Checked = False
            Assert.False(form.InModelFiles.Checked)
            Assert.All(New Control() {form.GenerateFormat, form.InModelFiles, form.ModelFile, form.ModelFileBrowse, form.AppendData},
                       Sub(c) Assert.False(c.Enabled, c.Name))
        End Using
    End Sub

    <Fact>
    Public Sub NumberBoxesRefuseLetters()
        Using form = Window.Open()
            ' The keys are 'a', '7', space, '.' and Backspace; True means refused. The replicate
            ' count takes whole numbers only, so it refuses the dot as well as the letter and
            ' space.
            Assert.Equal({True, False, False, True, False}, ("a7 ." & ControlChars.Back).Select(Function(key) Window.Refuses(form.NumberOfReplicates, key)))
            For Each box In {form.Retentiontime, form.DataThreshold, form.SDAdditiveConstant}
                ' These three boxes take decimals, so they accept '.' along with the digit and
                ' Backspace.
                Assert.Equal({True, False, True, False, False}, ("a7 ." & ControlChars.Back).Select(Function(key) Window.Refuses(box, key)))
            Next
        End Using
    End Sub

End Class
