Public Class StartTests

    <Fact>
    Public Sub LoadsItsDefaultsFromTheScriptsFolder()
        Using form = Window.Open()
            Assert.Equal({"TSV", "TBDMS", "Amino acids", "R", "13CFLUX MS", "1", "0.0", "0.0", "0.0025"},
                         {form.MSDataFileType.Text, form.DerivatizationAgent.Text, form.SelectDataType.Text, form.TypeOfData.Text, form.GenerateFormat.Text,
                          form.NumberOfReplicates.Text, form.DataThreshold.Text, form.Retentiontime.Text, form.SDAdditiveConstant.Text})
            Dim disabled As Control() = {form.TypeOfData, form.ReplicateFile, form.BrowseReplicate, form.RetentionTimeFile, form.BrowseRT,
                                         form.BiomassFile, form.BrowseOB, form.ProtonGain, form.ProtonLoss, form.GenerateFormat,
                                         form.InModelFiles, form.AppendData, form.ModelFile, form.ModelFileBrowse}
            Assert.All(disabled, Sub(c) Assert.False(c.Enabled, c.Name))
            Assert.True(form.MSDataFile.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ShowsItsMessageAndEndsOutsideTheScriptsFolder()
        Assert.True(Window.EndsAfter(Window.NewFolder(), "^FluxY$", "key --window {0} Return"))
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Assert.True(Window.EndsAfter(Window.Stubs, "^Exit$", "mousemove --window {0} 5 5 click 1"))
    End Sub

End Class
