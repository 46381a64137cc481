''' <summary>
''' Tests the state the window starts in and how the program starts and ends as its own process. The
''' last two tests start FluxY.exe under mono through Window.EndsAfter and act on its X window with
''' xdotool. Each of them passes only if the process exits within 30 seconds.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub LoadsItsDefaultsFromTheScriptsFolder()
        Using form = Window.Open()
            ' Each expected default is paired by position with the control listed below it.
            Assert.Equal({"TSV", "TBDMS", "Amino acids", "R", "13CFLUX MS", "1", "0.0", "0.0", "0.0025"},
                         {form.MSDataFileType.Text, form.DerivatizationAgent.Text, form.SelectDataType.Text, form.TypeOfData.Text, form.GenerateFormat.Text,
                          form.NumberOfReplicates.Text, form.DataThreshold.Text, form.Retentiontime.Text, form.SDAdditiveConstant.Text})
            ' Every control that depends on an option starts disabled, while the MS data file box
            ' stays enabled.
            Dim disabled As Control() = {form.TypeOfData, form.ReplicateFile, form.BrowseReplicate, form.RetentionTimeFile, form.BrowseRT,
                                         form.BiomassFile, form.BrowseOB, form.ProtonGain, form.ProtonLoss, form.GenerateFormat,
                                         form.InModelFiles, form.AppendData, form.ModelFile, form.ModelFileBrowse}
            Assert.All(disabled, Sub(c) Assert.False(c.Enabled, c.Name))
            Assert.True(form.MSDataFile.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ShowsItsMessageAndEndsWhereTheScriptIsNotBesideIt()
        Dim program = Window.NewFolder()
        ' Copies every built file except correctMS.pl, so the script is not beside the program.
        For Each built In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory).Where(Function(f) Path.GetFileName(f) <> "correctMS.pl")
            File.Copy(built, Path.Combine(program, Path.GetFileName(built)))
        Next
        ' The working folder is the stubs folder, which holds a correctMS.pl, so a script there
        ' must not stand in for the missing one. Return answers the message box in the window
        ' titled exactly FluxY.
        Assert.True(Window.EndsAfter(program, Window.Stubs, "^FluxY$", "key --window {0} Return"))
    End Sub

    <Fact>
    Public Sub StartsFromAnotherFolderAndExitEndsIt()
        ' Runs from the build folder with an empty working folder and clicks inside the X window
        ' named exactly Exit; the program should then end.
        Assert.True(Window.EndsAfter(AppDomain.CurrentDomain.BaseDirectory, Window.NewFolder(), "^Exit$", "mousemove --window {0} 5 5 click 1"))
    End Sub

End Class
