' Collects options for the Perl script correctMS.pl, writes them to config.txt, runs the script
' through a hidden cmd shell and passes its output to the OutputMessages form. The field filepath
' is the working folder that the other steps share. Choosing the MS data file moves filepath to
' that file's folder. Every other chosen file is copied into filepath, and config.txt is written
' there before the script runs in it. Pick the MS data file first, because files chosen earlier
' are copied into the previous folder. Each checkbox handler enables or disables the controls that
' depend on it, and Load sets the starting state.
Imports System.IO

Public Class FluxY
    ''' <summary>
    ''' applicationpath holds the folder of the executable and is where the script is looked for.
    ''' filepath starts at the Desktop and is only changed by choosing the MS data file.
    ''' </summary>
    Public applicationpath, filepath, datadevice As String
    Private Sub AbundanceCorrector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MSDataFile.BackColor = Color.White
        ' This is the folder of the executable, wherever it was started from. The script check
        ' below depends on it.
        applicationpath = My.Application.Info.DirectoryPath

        ' End stops the whole application at once, so none of the defaults below are set when the
        ' script is not found.
        If Not My.Computer.FileSystem.FileExists(applicationpath & "\correctMS.pl") Then
            MsgBox("Fluxy-GUI must be located in the same folder as the FluxY program correctMS.pl", MsgBoxStyle.Critical)
            End
        End If

        ' Until an MS data file is chosen, config.txt, copied files and the script's working
        ' folder all default to the Desktop.
        filepath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        ' These controls stay disabled until their checkbox is ticked. The CheckedChanged handlers
        ' below are the only code that enables them again.
        ReplicateFile.Enabled = False
        BiomassFile.Enabled = False
        BrowseReplicate.Enabled = False
        BrowseOB.Enabled = False
        ProtonGain.Enabled = False
        ProtonLoss.Enabled = False

        ModelFileBrowse.Enabled = False
        ModelFile.Enabled = False
        InModelFiles.Enabled = False
        AppendData.Enabled = False
        GenerateFormat.Enabled = False

        BrowseRT.Enabled = False
        RetentionTimeFile.Enabled = False

        TypeOfData.Enabled = False

        ' Each default is numeric, so checkIfNumeric passes it through unchanged unless the user
        ' edits it.
        NumberOfReplicates.Text = "1"
        DataThreshold.Text = "0.0"
        Retentiontime.Text = "0.0"
        SDAdditiveConstant.Text = "0.0025"

        MSDataFileType.Items.AddRange(New Object() {"TSV", "MAM", "QL"})
        ' Selecting TSV runs MSDataFileType_SelectedValueChanged, which keeps TypeOfData disabled.
        MSDataFileType.SelectedItem = "TSV"

        DerivatizationAgent.Items.AddRange(New Object() {"TBDMS", "TMS", "MEOX-TMS", "TFAA", "Ac2O", "MEOX-Ac2O"})
        DerivatizationAgent.SelectedItem = "TBDMS"

        SelectDataType.Items.AddRange(New Object() {"Amino acids", "FAMEs", "Glycerol", "Glucose", "Cell Wall Compounds", "Soluable Metabolites"})
        SelectDataType.SelectedItem = "Amino acids"

        TypeOfData.Items.AddRange(New Object() {"A", "R"})
        ' generateConfig writes TypeOfData.SelectedItem whether or not the box is enabled, so "R"
        ' is the value that non-QL runs get.
        TypeOfData.SelectedItem = "R"

        GenerateFormat.Items.AddRange(New Object() {"13CFLUX MS", "13CFLUX LM", "OpenFlux", "13CFLUX2"})
        GenerateFormat.SelectedItem = "13CFLUX MS"
    End Sub


    ''' <summary>
    ''' Only the QL file type lets the user choose between A and R. Any other type disables the box
    ''' and greys it, but keeps its current selection.
    ''' </summary>
    Private Sub MSDataFileType_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSDataFileType.SelectedValueChanged

        If MSDataFileType.Text = "QL" Then
            TypeOfData.Enabled = True
            TypeOfData.BackColor = Color.White
        Else
            TypeOfData.Enabled = False
            TypeOfData.BackColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.ActiveBorder)
        End If

    End Sub

    Private Sub Replicate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Replicate.CheckedChanged

        If Replicate.Checked = True Then
            ReplicateFile.Enabled = True
            ReplicateFile.BackColor = Color.White
            BrowseReplicate.Enabled = True
        Else
            ReplicateFile.Enabled = False
            ReplicateFile.BackColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.ActiveBorder)
            BrowseReplicate.Enabled = False
        End If

    End Sub

    Private Sub retentiontimefile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inretentiontimefile.CheckedChanged

        If inretentiontimefile.Checked = True Then
            RetentionTimeFile.Enabled = True
            RetentionTimeFile.BackColor = Color.White
            BrowseRT.Enabled = True
        Else
            RetentionTimeFile.Enabled = False
            RetentionTimeFile.BackColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.ActiveBorder)
            BrowseRT.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Unchecking also clears both options, so generateConfig writes N for proton gain and loss
    ''' even if they had been ticked before.
    ''' </summary>
    Private Sub ProtonCorr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProtonCorr.CheckedChanged

        If ProtonCorr.Checked = True Then
            ProtonGain.Enabled = True
            ProtonLoss.Enabled = True
        Else
            ProtonGain.Enabled = False
            ProtonLoss.Enabled = False
            ProtonGain.Checked = False
            ProtonLoss.Checked = False
        End If

    End Sub

    Private Sub Biomass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Biomass.CheckedChanged

        If Biomass.Checked = True Then
            BiomassFile.Enabled = True
            BiomassFile.BackColor = Color.White
            BrowseOB.Enabled = True
        Else
            BiomassFile.Enabled = False
            BiomassFile.BackColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.ActiveBorder)
            BrowseOB.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Clearing InModelFiles here fires InModelFiles_CheckedChanged, which in turn disables the
    ''' model file box, its browse button and AppendData.
    ''' </summary>
    Private Sub GenerateModelData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateModelData.CheckedChanged

        If GenerateModelData.Checked = True Then
            GenerateFormat.Enabled = True
            InModelFiles.Enabled = True
        Else
            GenerateFormat.Enabled = False
            InModelFiles.Enabled = False
            InModelFiles.Checked = False
        End If

    End Sub

    Private Sub InModelFiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InModelFiles.CheckedChanged

        If InModelFiles.Checked = True Then
            ModelFile.Enabled = True
            ModelFileBrowse.Enabled = True
            ModelFile.BackColor = Color.White
            AppendData.Enabled = True
        Else
            ModelFile.Enabled = False
            ModelFileBrowse.Enabled = False
            ModelFile.BackColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.ActiveBorder)
            AppendData.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' True makes the data file's folder the new filepath, so it is the only file that is not
    ''' copied.
    ''' </summary>
    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseData.Click
        MSDataFile.Text = Browse_Helper("txt files|*.txt|All files|*.*", True)
    End Sub

    Private Sub BrowseReplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseReplicate.Click
        ReplicateFile.Text = Browse_Helper("txt files|*.txt|All files|*.*", False)
    End Sub

    Private Sub rtBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseRT.Click
        RetentionTimeFile.Text = Browse_Helper("txt files|*.txt|All files|*.*", False)
    End Sub

    Private Sub BrowseOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseOB.Click
        BiomassFile.Text = Browse_Helper("txt files|*.txt|All files|*.*", False)
    End Sub

    ''' <summary>
    ''' Each prefix ends with "|" so that it joins the txt and all-files filters. For OpenFlux the
    ''' filter becomes "model files|*.csv|txt files|*.txt|All files|*.*", with *.csv first because
    ''' FilterIndex is 1.
    ''' </summary>
    Private Sub ModelFileBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModelFileBrowse.Click
        Dim fileTypes As String
        Select Case GenerateFormat.Text
            Case "13CFLUX MS"
                fileTypes = "model files|*.ftbl|"
            Case "13CFLUX LM"
                fileTypes = "model files|*.ftbl|"
            Case "OpenFlux"
                fileTypes = "model files|*.csv|"
            Case "13CFLUX2"
                fileTypes = "model files|*.fml|"
            Case Else
                fileTypes = ""
        End Select
        ModelFile.Text = Browse_Helper(fileTypes & "txt files|*.txt|All files|*.*", False)
    End Sub

    ''' <summary>
    ''' Returns only the file name, never the folder, because config.txt names files relative to
    ''' filepath. A cancelled dialog returns "", which clears the text box that called it.
    ''' </summary>
    Private Function Browse_Helper(ByVal fileTypes As String, ByVal setFilePath As Boolean) As String
        Dim OFD As New OpenFileDialog
        Dim newfilepath As String : newfilepath = ""

        OFD.InitialDirectory = filepath
        OFD.Filter = fileTypes
        OFD.FilterIndex = 1
        OFD.RestoreDirectory = True

        If OFD.ShowDialog() = DialogResult.OK Then
            ' RestoreDirectory puts the process's current folder back after the dialog closes, so
            ' folder tracking relies only on filepath.
            newfilepath = Path.GetFileName(OFD.FileName)
            Dim newdir = Path.GetDirectoryName(OFD.FileName)

            If setFilePath Then
                filepath = newdir
            Else
                ' A file from another folder is copied into filepath under the same name, so the
                ' script finds it next to config.txt. If it already sits in filepath, nothing is
                ' copied.
                If Not filepath = newdir Then FileSystem.FileCopy(newdir & "\" & newfilepath, filepath & "\" & newfilepath)
            End If
            Return newfilepath
        End If
        Return newfilepath
    End Function


    Private Sub NumberofReplicates_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NumberOfReplicates.KeyPress

        ' Paste is turned off on these boxes in the designer, so this key filter is the only entry
        ' path. Spaces are let through here. generateConfig writes "1" for a count that isn't numeric.
        If InStr("0123456789 " & vbBack, e.KeyChar) = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Only digits, the decimal point and backspace get through, but several points can be typed. A
    ''' value such as "1.2.3" fails IsNumeric in generateConfig and is written as "0".
    ''' </summary>
    Private Sub Retentiontime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Retentiontime.KeyPress

        If InStr("0123456789." & vbBack, e.KeyChar) = 0 Then e.Handled = True

    End Sub

    Private Sub DataThreshold_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DataThreshold.KeyPress

        If InStr("0123456789." & vbBack, e.KeyChar) = 0 Then e.Handled = True

    End Sub

    Private Sub StandardDeviation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SDAdditiveConstant.KeyPress

        If InStr("0123456789." & vbBack, e.KeyChar) = 0 Then e.Handled = True

    End Sub

    Private Sub GenerateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateButton.Click
        ' Saved so that the forms opened next can find the output folder.
        CommitPath.currentpath = filepath

        ' executeCMD blocks this thread until the script finishes, so PleaseWait is shown first
        ' and closed only after the output has been read.
        PleaseWait.Show()

        generateConfig()


        ' The executable's folder is quoted on its own, with \correctMS.pl appended outside the
        ' quotes. The shell's working folder is filepath, where generateConfig has just written
        ' config.txt.
        Dim output As String = executeCMD(filepath, """" & applicationpath & """" & "\correctMS.pl")


        PleaseWait.Close()

        Dim outputfilter() As String

        outputfilter = Split(output, vbCrLf)
        ' Empty output counts as success and is replaced by this message. Anything printed, a single
        ' line with no CRLF too, is shown as the script's own messages.
        If outputfilter.Length = 1 AndAlso outputfilter(0) = "" Then output = "Data Processing completed without errors." & vbCrLf & vbCrLf & "The resulting data can be found in following directory:" & vbCrLf & vbCrLf & vbTab & filepath & vbCrLf
        ' OutputMessages shows this text, either the success message or what the script printed.
        CommitPath.output = output

        OutputMessages.Show()
    End Sub


    Private Sub Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help.Click
        ' Runs in the script's own folder, so the bare script name is enough. Unlike
        ' GenerateButton_Click, empty output is passed on as it is.
        CommitPath.output = executeCMD(applicationpath, "correctMS.pl -h")
        OutputMessages.Show()
    End Sub

    ''' <summary>
    ''' End ends the process at once, without the usual form closing events.
    ''' </summary>
    Private Sub QuitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitButton.Click
        End
    End Sub

    ''' <summary>
    ''' Runs one command in a new cmd process whose standard input and output are redirected, and
    ''' returns the captured text with its first and last lines trimmed. Standard error is not
    ''' redirected, so it is not part of the result.
    ''' </summary>
    Private Function executeCMD(ByVal path As String, ByVal command As String) As String
        Dim PSI As New System.Diagnostics.ProcessStartInfo()
        Dim Proc As New Process()
        Dim cmdOut, cmdErr As String
        Dim errfilter() As String

        PSI.FileName = "cmd"

        PSI.RedirectStandardInput = True
        PSI.RedirectStandardOutput = True
        PSI.CreateNoWindow = True
        PSI.UseShellExecute = False
        Proc.StartInfo = PSI

        Proc.Start()

        Dim SROutput As StreamReader = Proc.StandardOutput
        Dim SRInput As StreamWriter = Proc.StandardInput

        ' The /d switch lets cd change drives as well. Without it, a data folder on another drive
        ' would leave the command running in the old folder.
        SRInput.WriteLine("cd /d """ & path & """")
        SRInput.WriteLine(command)
        ' exit closes the shell, which ReadToEnd waits for. Without it the read would block for
        ' ever.
        SRInput.WriteLine("exit")
        cmdOut = SROutput.ReadToEnd
        SRInput.Close()
        SROutput.Close()
        ' The text is split on CRLF, the last two pieces are dropped, and pieces 6 onward are
        ' kept. For 10 pieces, the resize leaves 8 and the join returns pieces 6 and 7.
        errfilter = Split(cmdOut, vbCrLf)
        System.Array.Resize(errfilter, errfilter.Length - 2)
        cmdOut = String.Join(vbCrLf, errfilter, 6, errfilter.Length - 6)

        Return cmdOut

    End Function

    ''' <summary>
    ''' Turns each display name into the code written to config.txt, then writes every option as one
    ''' "label: value" line. If a name has no Case, its code is written empty.
    ''' </summary>
    Private Sub generateConfig()


        Dim cmdMSDataType As String : cmdMSDataType = ""
        Dim cmdDerivatizationAgent As String : cmdDerivatizationAgent = ""
        Dim cmdGenerateFormat As String : cmdGenerateFormat = ""


        Select Case SelectDataType.Text
            Case "Amino acids"
                cmdMSDataType = "AA"
            Case "FAMEs"
                cmdMSDataType = "FA"
            Case "Glycerol"
                cmdMSDataType = "GY"
            Case "Glucose"
                cmdMSDataType = "GL"
            Case "Cell Wall Compounds"
                cmdMSDataType = "CW"
            Case "Soluable Metabolites"
                cmdMSDataType = "SM"
        End Select

        ' The MEOX variants are written as their base agent, TMS or Ac2O. Every other agent name
        ' is written exactly as listed.
        Select Case DerivatizationAgent.Text
            Case "MEOX-TMS"
                cmdDerivatizationAgent = "TMS"
            Case "MEOX-Ac2O"
                cmdDerivatizationAgent = "Ac2O"
            Case Else
                cmdDerivatizationAgent = DerivatizationAgent.Text
        End Select

        Select Case GenerateFormat.Text
            Case "13CFLUX MS"
                cmdGenerateFormat = "MS"
            Case "13CFLUX LM"
                cmdGenerateFormat = "LM"
            Case "OpenFlux"
                cmdGenerateFormat = "OF"
            Case "13CFLUX2"
                cmdGenerateFormat = "C2"
        End Select

        ' WriteAllText with append False replaces any earlier config.txt in filepath. Checkboxes
        ' are written as Y or N. Free-text numbers fall back to their defaults when they are not
        ' numeric. File fields hold bare names from Browse_Helper, or whatever was typed.
        My.Computer.FileSystem.WriteAllText(filepath & "\config.txt", "//Data Related Options: " & vbCr & vbLf & "MS Data File Name: " & MSDataFile.Text & vbCr & vbLf & "MS Data File Type: " & MSDataFileType.Text & vbCr & vbLf & "     MS Data Type: " & cmdMSDataType & vbCr & vbLf & vbCr & vbLf & "Derivatizing Agent: " & cmdDerivatizationAgent & vbCr & vbLf & vbCr & vbLf & "Type of Data to Process [A|R]: " & TypeOfData.SelectedItem.ToString & vbCr & vbLf & "Number of replicate data sets: " & checkIfNumeric(NumberOfReplicates.Text, "1") & vbCr & vbLf & "Replicate Column Header File : " & replaceBoolean(Replicate.Checked) & vbCr & vbLf & "- Experimental titles (1/rep): " & ReplicateFile.Text & vbCr & vbLf & vbCr & vbLf & "//Additional Data Present: " & vbCr & vbLf & "         M-1 Data Present: " & Mminusn.Value.ToString & vbCr & vbLf & "    M+numC+1 Data Present: " & MnumCn.Value.ToString & vbCr & vbLf & vbCr & vbLf & "//Data Checking Options:" & vbCr & vbLf & "Detector Limit Threshold: " & DetectorLimit.Value.ToString & vbCr & vbLf & "     Poor Peak Threshold: " & PoorPeak.Value.ToString & vbCr & vbLf & "Retention Time Threshold: " & checkIfNumeric(Retentiontime.Text, "0") & vbCr & vbLf & "   Optional RT Data File: " & replaceBoolean(inretentiontimefile.Checked) & vbCr & vbLf & "     - RT Data File Name: " & RetentionTimeFile.Text & vbCr & vbLf & vbCr & vbLf & "    Data Value threshold: " & checkIfNumeric(DataThreshold.Text, "0") & vbCr & vbLf & "Average Carbon Labelling: " & replaceBoolean(AverageCarbonLabeling.Checked) & vbCr & vbLf & vbCr & vbLf & "//Perform corrections for:" & vbCr & vbLf & "Proton Loss (M-1): " & replaceBoolean(ProtonLoss.Checked) & vbCr & vbLf & "Proton Gain (M+1): " & replaceBoolean(ProtonGain.Checked) & vbCr & vbLf & "Natural Abundance: " & replaceBoolean(NaturalAbundance.Checked) & vbCr & vbLf & " Original Biomass: " & replaceBoolean(Biomass.Checked) & vbCr & vbLf & "   - OB Data File: " & BiomassFile.Text & vbCr & vbLf & vbCr & vbLf & "//Print options:" & vbCr & vbLf & "  Retention Time Matrix: " & replaceBoolean(RetentionTimePrint.Checked) & vbCr & vbLf & "Measurement Data Matrix: " & replaceBoolean(MeasurementDataPrint.Checked) & vbCr & vbLf & "  Processed Data Matrix: " & replaceBoolean(ProcData.Checked) & vbCr & vbLf & "  - Avg over replicates: " & replaceBoolean(AverageReplicas.Checked) & vbCr & vbLf & "  - Standard deviations: " & replaceBoolean(StdDev.Checked) & vbCr & vbLf & vbCr & vbLf & "    Generate Model Data: " & replaceBoolean(GenerateModelData.Checked) & vbCr & vbLf & "      - Generate Format: " & cmdGenerateFormat & vbCr & vbLf & "      - In Model Files : " & replaceBoolean(InModelFiles.Checked) & vbCr & vbLf & "          - Append Data: " & replaceBoolean(AppendData.Checked) & vbCr & vbLf & "          - Model Files: " & ModelFile.Text & vbCr & vbLf & "//Other:" & vbCr & vbLf & " S.D. Additive Constant: " & checkIfNumeric(SDAdditiveConstant.Text, "0"), False, System.Text.Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' Converts a checkbox state to the Y/N flag form used throughout config.txt.
    ''' </summary>
    Private Function replaceBoolean(ByVal value As Boolean) As String
        If value Then Return "Y"
        Return "N"
    End Function

    ''' <summary>
    ''' Returns the default for Nothing or for any text that IsNumeric rejects. For example, ""
    ''' gives dValue and "0.5" is returned as typed.
    ''' </summary>
    Private Function checkIfNumeric(ByVal value As String, ByVal dValue As String) As String
        If value Is Nothing Then Return dValue
        If Not IsNumeric(value) Then Return dValue
        Return value
    End Function


End Class
