''' <summary>
''' Tests the Browse buttons by clicking each one and answering the Open dialog through Window.Pick.
''' Each test creates its own temp folders with Window.NewFolder and closes the form with Using. The
''' MS data file is always picked first, because its folder becomes form.filepath. Later pickers
''' then copy into that folder and start their dialogs there.
''' </summary>
Public Class BrowseTests

    <Fact>
    Public Sub PickingTheDataFileMakesItsFolderTheDataFolder()
        Dim data = Window.NewFolder()
        File.WriteAllText(Path.Combine(data, "ms.txt"), "")
        Using form = Window.Open()
            ' Picking with a full path should leave only the bare file name in the box and put the
            ' folder into filepath.
            Window.Pick(form.BrowseData, Path.Combine(data, "ms.txt"))
            Assert.Equal("ms.txt", form.MSDataFile.Text)
            Assert.Equal(data, form.filepath)
        End Using
    End Sub

    <Fact>
    Public Sub FilesFromAnotherFolderAreCopiedIntoTheDataFolder()
        Dim data = Window.NewFolder(), other = Window.NewFolder()
        File.WriteAllText(Path.Combine(data, "ms.txt"), "")
        Using form = Window.Open()
            Window.Pick(form.BrowseData, Path.Combine(data, "ms.txt"))
            ' InModelFiles stays disabled until GenerateModelData is checked, so its picker could
            ' not be tested without this.
            form.GenerateModelData.Checked = True
            ' Maps each option checkbox to its Browse button and its text box; the checkbox has to
            ' be checked first to enable the button.
            Dim pickers As New Dictionary(Of CheckBox, Tuple(Of Button, TextBox)) From {
                {form.Replicate, Tuple.Create(form.BrowseReplicate, form.ReplicateFile)},
                {form.inretentiontimefile, Tuple.Create(form.BrowseRT, form.RetentionTimeFile)},
                {form.Biomass, Tuple.Create(form.BrowseOB, form.BiomassFile)},
                {form.InModelFiles, Tuple.Create(form.ModelFileBrowse, form.ModelFile)}}
            For Each picker In pickers
                ' The file is named after its text box (for example ReplicateFile.txt) and holds
                ' that name as its text, so the copy can be told apart by its content.
                Dim name = picker.Value.Item2.Name & ".txt"
                File.WriteAllText(Path.Combine(other, name), name)
                picker.Key.Checked = True
                Window.Pick(picker.Value.Item1, Path.Combine(other, name))
                Assert.Equal(name, picker.Value.Item2.Text)
                ' The copy in the data folder must keep the name and the content of the file
                ' picked from the other folder.
                Assert.Equal(name, File.ReadAllText(Path.Combine(data, name)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheModelFileDialogListsFilesOfTheGenerateFormat()
        Dim data = Window.NewFolder()
        For Each name In {"ms.txt", "model.ftbl", "model.csv", "model.fml"}
            File.WriteAllText(Path.Combine(data, name), "")
        Next
        Using form = Window.Open()
            Window.Pick(form.BrowseData, Path.Combine(data, "ms.txt"))
            form.GenerateModelData.Checked = True
            form.InModelFiles.Checked = True
            ' Each entry is "format|file the dialog should list". Both 13CFLUX formats expect the
            ' .ftbl file. The dialog should list exactly one name out of the four files, so ms.txt
            ' and the other model files must be filtered out.
            For Each choice In {"13CFLUX MS|model.ftbl", "13CFLUX LM|model.ftbl", "OpenFlux|model.csv", "13CFLUX2|model.fml"}
                form.GenerateFormat.SelectedItem = choice.Split("|"c)(0)
                Assert.Equal({choice.Split("|"c)(1)}, Window.Pick(form.ModelFileBrowse, Nothing))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CancelClearsTheBox()
        Using form = Window.Open()
            form.MSDataFile.Text = "ms.txt"
            ' Nothing makes Pick press Cancel; the box already held a name, and it should end up
            ' empty rather than keep it.
            Window.Pick(form.BrowseData, Nothing)
            Assert.Equal("", form.MSDataFile.Text)
        End Using
    End Sub

End Class
