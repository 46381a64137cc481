''' <summary>
''' Tests the Run (GenerateButton) and Help buttons. Run writes config.txt into the data folder and
''' runs correctMS.pl there, found through the stubs folder on PATH. It then shows the script's
''' output in the OutputMessages window. Each test reads that window through Window.ShownAfter, or
''' closes it itself, so that Window.Output's Single call finds exactly one window next time.
''' </summary>
Public Class RunTests

    ''' <summary>
    ''' Creates an empty ms.txt and picks it, so the data folder is set before any run; the caller
    ''' owns and disposes the returned form.
    ''' </summary>
    Private Function OpenOnData(data As String) As FluxY
        File.WriteAllText(Path.Combine(data, "ms.txt"), "")
        Dim form = Window.Open()
        Window.Pick(form.BrowseData, Path.Combine(data, "ms.txt"))
        Return form
    End Function

    <Fact>
    Public Sub RunWritesTheConfigAndRunsTheScriptInTheDataFolder()
        Dim data = Window.NewFolder()
        ' The replicate file must exist in the data folder; a missing named file makes the run
        ' report it instead, as the next test shows.
        File.WriteAllText(Path.Combine(data, "rep.txt"), "")
        Using form = OpenOnData(data)
            form.MSDataFileType.SelectedItem = "QL"
            form.TypeOfData.SelectedItem = "A"
            form.DerivatizationAgent.SelectedItem = "MEOX-TMS"
            form.SelectDataType.SelectedItem = "FAMEs"
            form.NumberOfReplicates.Text = "2"
            form.Replicate.Checked = True
            form.ReplicateFile.Text = "rep.txt"
            ' Ends up as "M-1 Data Present: 1" in the config.
            form.Mminusn.Value = 1
            ' The expected config below carries 0 for the Retention Time Threshold field.
            form.Retentiontime.Text = "1.2.3"
            form.DataThreshold.Text = "0.5"
            form.ProtonCorr.Checked = True
            form.ProtonLoss.Checked = True
            form.GenerateModelData.Checked = True
            ' The config writes short codes in place of the choices: OpenFlux becomes OF, FAMEs
            ' becomes FA and MEOX-TMS becomes TMS.
            form.GenerateFormat.SelectedItem = "OpenFlux"
            Dim shown = Window.ShownAfter(form.GenerateButton)
            ' The whole config is compared: lines joined with CrLf and no line end after the last
            ' one. Unset options are written as N or 0, and empty file names leave nothing after
            ' the colon.
            Assert.Equal(String.Join(ControlChars.CrLf, {
                "//Data Related Options: ", "MS Data File Name: ms.txt", "MS Data File Type: QL", "     MS Data Type: FA", "",
                "Derivatizing Agent: TMS", "", "Type of Data to Process [A|R]: A", "Number of replicate data sets: 2",
                "Replicate Column Header File : Y", "- Experimental titles (1/rep): rep.txt", "",
                "//Additional Data Present: ", "         M-1 Data Present: 1", "    M+numC+1 Data Present: 0", "",
                "//Data Checking Options:", "Detector Limit Threshold: 0", "     Poor Peak Threshold: 0", "Retention Time Threshold: 0",
                "   Optional RT Data File: N", "     - RT Data File Name: ", "", "    Data Value threshold: 0.5", "Average Carbon Labelling: N", "",
                "//Perform corrections for:", "Proton Loss (M-1): Y", "Proton Gain (M+1): N", "Natural Abundance: N", " Original Biomass: N", "   - OB Data File: ", "",
                "//Print options:", "  Retention Time Matrix: N", "Measurement Data Matrix: N", "  Processed Data Matrix: N", "  - Avg over replicates: N", "  - Standard deviations: N", "",
                "    Generate Model Data: Y", "      - Generate Format: OF", "      - In Model Files : N", "          - Append Data: N", "          - Model Files: ",
                "//Other:", " S.D. Additive Constant: 0.0025"}), File.ReadAllText(Path.Combine(data, "config.txt")))
            ' The run should leave its log in the data folder beside the config.
            Assert.True(File.Exists(Path.Combine(data, "correctMS.log")))
            Assert.Contains("Data Processing completed without errors.", shown)
            ' The message shown should name the data folder.
            Assert.Contains(data, shown)
        End Using
    End Sub

    <Fact>
    Public Sub RunShowsTheScriptsLinesWhenAFileIsMissing()
        Using form = OpenOnData(Window.NewFolder())
            ' The named biomass file is never created, so the run finds it missing.
            form.Biomass.Checked = True
            form.BiomassFile.Text = "ob.txt"
            Dim shown = Window.ShownAfter(form.GenerateButton)
            ' Trim allows for line ends around the single line shown.
            Assert.Equal("- OB Data File file not found: ob.txt", shown.Trim())
        End Using
    End Sub

    <Fact>
    Public Sub RunShowsTheScriptsOneLineWithoutALineEnd()
        Using form = OpenOnData(Window.NewFolder())
            ' Pointing applicationpath at a new folder makes the run use the script written there
            ' instead of the stub.
            form.applicationpath = Window.NewFolder()
            File.WriteAllText(Path.Combine(form.applicationpath, "correctMS.pl"), "print 'Error: ms.txt holds no data';")
            Dim shown = Window.ShownAfter(form.GenerateButton)
            ' The script prints without a line end, and the window should still show that one line
            ' exactly.
            Assert.Equal("Error: ms.txt holds no data", shown)
        End Using
    End Sub

    <Fact>
    Public Sub RunAsksForNoProtonCorrectionOnceItIsTurnedOff()
        Dim data = Window.NewFolder()
        Using form = OpenOnData(data)
            form.ProtonCorr.Checked = True
            form.ProtonGain.Checked = True
            ' ProtonGain stays checked while its parent option is turned off, and the config must
            ' still say N for it.
            form.ProtonCorr.Checked = False
            form.GenerateButton.PerformClick()
            ' Only the config matters here; the output window is closed so later calls to
            ' Window.Output still find exactly one.
            Window.Output().Close()
            Assert.Contains("Proton Gain (M+1): N", File.ReadAllText(Path.Combine(data, "config.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub HelpShowsTheScriptsUsage()
        Using form = Window.Open()
            Dim shown = Window.ShownAfter(form.Help)
            Assert.StartsWith("usage: correctMS.pl", shown)
            Assert.Contains("MS Data File Name", shown)
        End Using
    End Sub

    <Fact>
    Public Sub OKClosesTheOutputAndDeletesTheScriptsFiles()
        Dim data = Window.NewFolder()
        Using form = OpenOnData(data)
            form.GenerateButton.PerformClick()
            ' Created after the run but before OK, so this checks that OK deletes this file as
            ' well.
            File.WriteAllText(Path.Combine(data, "correctMS.bat"), "")
            Window.Output().OK.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of OutputMessages)())
            ' After OK only the config and the data file remain; the log and correctMS.bat are
            ' gone.
            Assert.Equal({"config.txt", "ms.txt"}, Directory.GetFiles(data).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
            form.Help.PerformClick()
            Window.Output().OK.PerformClick()
            ' OK after Help should delete nothing more, leaving config.txt and ms.txt in place.
            Assert.Equal(2, Directory.GetFiles(data).Length)
        End Using
    End Sub

End Class
