<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FluxY
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FluxY))
        Me.Label2 = New System.Windows.Forms.Label
        Me.DataRelatedOptions = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.DerivatizationAgent = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.MSDataFileType = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.BrowseData = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MnumCn = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.Mminusn = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TypeOfData = New System.Windows.Forms.ComboBox
        Me.NumberOfReplicates = New System.Windows.Forms.TextBox
        Me.Replicate = New System.Windows.Forms.CheckBox
        Me.BrowseReplicate = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.ReplicateFile = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.MSDataType = New System.Windows.Forms.Panel
        Me.SelectDataType = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MSDataFile = New System.Windows.Forms.TextBox
        Me.AdditionalData = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.SDAdditiveConstant = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.ModelFileBrowse = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.AppendData = New System.Windows.Forms.CheckBox
        Me.GenerateFormat = New System.Windows.Forms.ComboBox
        Me.ModelFile = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.InModelFiles = New System.Windows.Forms.CheckBox
        Me.GenerateModelData = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.StdDev = New System.Windows.Forms.CheckBox
        Me.ProcData = New System.Windows.Forms.CheckBox
        Me.AverageReplicas = New System.Windows.Forms.CheckBox
        Me.MeasurementDataPrint = New System.Windows.Forms.CheckBox
        Me.RetentionTimePrint = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DataThreshold = New System.Windows.Forms.TextBox
        Me.Retentiontime = New System.Windows.Forms.TextBox
        Me.inretentiontimefile = New System.Windows.Forms.CheckBox
        Me.AverageCarbonLabeling = New System.Windows.Forms.CheckBox
        Me.BrowseRT = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.RetentionTimeFile = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PoorPeak = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.DetectorLimit = New System.Windows.Forms.NumericUpDown
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GenerateButton = New System.Windows.Forms.Button
        Me.QuitButton = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ProtonCorr = New System.Windows.Forms.CheckBox
        Me.ProtonGain = New System.Windows.Forms.RadioButton
        Me.ProtonLoss = New System.Windows.Forms.RadioButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Biomass = New System.Windows.Forms.CheckBox
        Me.BrowseOB = New System.Windows.Forms.Button
        Me.BiomassFile = New System.Windows.Forms.TextBox
        Me.NaturalAbundance = New System.Windows.Forms.CheckBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Help = New System.Windows.Forms.Button
        Me.DataRelatedOptions.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.MnumCn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mminusn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.MSDataType.SuspendLayout()
        Me.AdditionalData.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PoorPeak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetectorLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(16, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "MS Data File Name"
        '
        'DataRelatedOptions
        '
        Me.DataRelatedOptions.Controls.Add(Me.Panel1)
        Me.DataRelatedOptions.Controls.Add(Me.BrowseData)
        Me.DataRelatedOptions.Controls.Add(Me.Panel3)
        Me.DataRelatedOptions.Controls.Add(Me.Panel2)
        Me.DataRelatedOptions.Controls.Add(Me.MSDataType)
        Me.DataRelatedOptions.Controls.Add(Me.MSDataFile)
        Me.DataRelatedOptions.Controls.Add(Me.Label2)
        Me.DataRelatedOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DataRelatedOptions.Location = New System.Drawing.Point(9, 4)
        Me.DataRelatedOptions.Name = "DataRelatedOptions"
        Me.DataRelatedOptions.Size = New System.Drawing.Size(329, 416)
        Me.DataRelatedOptions.TabIndex = 36
        Me.DataRelatedOptions.TabStop = False
        Me.DataRelatedOptions.Text = "Data Related Options"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.DerivatizationAgent)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.MSDataFileType)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Panel1.Location = New System.Drawing.Point(6, 89)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(306, 78)
        Me.Panel1.TabIndex = 20
        '
        'DerivatizationAgent
        '
        Me.DerivatizationAgent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.DerivatizationAgent.FormattingEnabled = True
        Me.DerivatizationAgent.Location = New System.Drawing.Point(118, 45)
        Me.DerivatizationAgent.Name = "DerivatizationAgent"
        Me.DerivatizationAgent.Size = New System.Drawing.Size(130, 21)
        Me.DerivatizationAgent.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label14.Location = New System.Drawing.Point(10, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(102, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Derivatization Agent"
        '
        'MSDataFileType
        '
        Me.MSDataFileType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.MSDataFileType.FormattingEnabled = True
        Me.MSDataFileType.Location = New System.Drawing.Point(118, 8)
        Me.MSDataFileType.Name = "MSDataFileType"
        Me.MSDataFileType.Size = New System.Drawing.Size(130, 21)
        Me.MSDataFileType.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label4.Location = New System.Drawing.Point(10, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "MS Data File Type"
        '
        'BrowseData
        '
        Me.BrowseData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.BrowseData.Location = New System.Drawing.Point(260, 43)
        Me.BrowseData.Name = "BrowseData"
        Me.BrowseData.Size = New System.Drawing.Size(60, 21)
        Me.BrowseData.TabIndex = 2
        Me.BrowseData.Text = "Browse"
        Me.BrowseData.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MnumCn)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Mminusn)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(6, 216)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(306, 72)
        Me.Panel3.TabIndex = 40
        '
        'MnumCn
        '
        Me.MnumCn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.MnumCn.Location = New System.Drawing.Point(90, 46)
        Me.MnumCn.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.MnumCn.Name = "MnumCn"
        Me.MnumCn.Size = New System.Drawing.Size(39, 20)
        Me.MnumCn.TabIndex = 42
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label15.Location = New System.Drawing.Point(13, 51)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 13)
        Me.Label15.TabIndex = 55
        Me.Label15.Text = "M+numC+n"
        '
        'Mminusn
        '
        Me.Mminusn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Mminusn.Location = New System.Drawing.Point(90, 21)
        Me.Mminusn.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Mminusn.Name = "Mminusn"
        Me.Mminusn.Size = New System.Drawing.Size(39, 20)
        Me.Mminusn.TabIndex = 41
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label8.Location = New System.Drawing.Point(13, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "M-n"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "Additional Data"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TypeOfData)
        Me.Panel2.Controls.Add(Me.NumberOfReplicates)
        Me.Panel2.Controls.Add(Me.Replicate)
        Me.Panel2.Controls.Add(Me.BrowseReplicate)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.ReplicateFile)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(6, 294)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(320, 116)
        Me.Panel2.TabIndex = 50
        '
        'TypeOfData
        '
        Me.TypeOfData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TypeOfData.FormattingEnabled = True
        Me.TypeOfData.Location = New System.Drawing.Point(164, 7)
        Me.TypeOfData.Name = "TypeOfData"
        Me.TypeOfData.Size = New System.Drawing.Size(46, 21)
        Me.TypeOfData.TabIndex = 51
        '
        'NumberOfReplicates
        '
        Me.NumberOfReplicates.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.NumberOfReplicates.Location = New System.Drawing.Point(164, 33)
        Me.NumberOfReplicates.Name = "NumberOfReplicates"
        Me.NumberOfReplicates.ShortcutsEnabled = False
        Me.NumberOfReplicates.Size = New System.Drawing.Size(142, 20)
        Me.NumberOfReplicates.TabIndex = 52
        '
        'Replicate
        '
        Me.Replicate.AutoSize = True
        Me.Replicate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Replicate.Location = New System.Drawing.Point(13, 65)
        Me.Replicate.Name = "Replicate"
        Me.Replicate.Size = New System.Drawing.Size(166, 17)
        Me.Replicate.TabIndex = 53
        Me.Replicate.Text = "Replicate Column Header File"
        Me.Replicate.UseVisualStyleBackColor = True
        '
        'BrowseReplicate
        '
        Me.BrowseReplicate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.BrowseReplicate.Location = New System.Drawing.Point(257, 87)
        Me.BrowseReplicate.Name = "BrowseReplicate"
        Me.BrowseReplicate.Size = New System.Drawing.Size(60, 21)
        Me.BrowseReplicate.TabIndex = 55
        Me.BrowseReplicate.Text = "Browse"
        Me.BrowseReplicate.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label7.Location = New System.Drawing.Point(7, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Number of replicate data sets"
        '
        'ReplicateFile
        '
        Me.ReplicateFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ReplicateFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ReplicateFile.Location = New System.Drawing.Point(16, 88)
        Me.ReplicateFile.Name = "ReplicateFile"
        Me.ReplicateFile.ReadOnly = True
        Me.ReplicateFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReplicateFile.ShortcutsEnabled = False
        Me.ReplicateFile.Size = New System.Drawing.Size(235, 20)
        Me.ReplicateFile.TabIndex = 54
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label5.Location = New System.Drawing.Point(7, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Type of Data to Process"
        '
        'MSDataType
        '
        Me.MSDataType.Controls.Add(Me.SelectDataType)
        Me.MSDataType.Controls.Add(Me.Label1)
        Me.MSDataType.Location = New System.Drawing.Point(6, 173)
        Me.MSDataType.Name = "MSDataType"
        Me.MSDataType.Size = New System.Drawing.Size(306, 42)
        Me.MSDataType.TabIndex = 30
        '
        'SelectDataType
        '
        Me.SelectDataType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.SelectDataType.FormattingEnabled = True
        Me.SelectDataType.Location = New System.Drawing.Point(118, 8)
        Me.SelectDataType.Name = "SelectDataType"
        Me.SelectDataType.Size = New System.Drawing.Size(130, 21)
        Me.SelectDataType.TabIndex = 31
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label1.Location = New System.Drawing.Point(10, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "MS Data Type"
        '
        'MSDataFile
        '
        Me.MSDataFile.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.HistoryList
        Me.MSDataFile.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.MSDataFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.MSDataFile.Location = New System.Drawing.Point(19, 44)
        Me.MSDataFile.Name = "MSDataFile"
        Me.MSDataFile.ReadOnly = True
        Me.MSDataFile.ShortcutsEnabled = False
        Me.MSDataFile.Size = New System.Drawing.Size(235, 20)
        Me.MSDataFile.TabIndex = 1
        '
        'AdditionalData
        '
        Me.AdditionalData.Controls.Add(Me.Panel7)
        Me.AdditionalData.Controls.Add(Me.Panel4)
        Me.AdditionalData.Controls.Add(Me.MeasurementDataPrint)
        Me.AdditionalData.Controls.Add(Me.RetentionTimePrint)
        Me.AdditionalData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.AdditionalData.Location = New System.Drawing.Point(679, 4)
        Me.AdditionalData.Name = "AdditionalData"
        Me.AdditionalData.Size = New System.Drawing.Size(307, 376)
        Me.AdditionalData.TabIndex = 100
        Me.AdditionalData.TabStop = False
        Me.AdditionalData.Text = "Print Options"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Panel7.Controls.Add(Me.SDAdditiveConstant)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Controls.Add(Me.ModelFileBrowse)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.AppendData)
        Me.Panel7.Controls.Add(Me.GenerateFormat)
        Me.Panel7.Controls.Add(Me.ModelFile)
        Me.Panel7.Controls.Add(Me.Label16)
        Me.Panel7.Controls.Add(Me.InModelFiles)
        Me.Panel7.Controls.Add(Me.GenerateModelData)
        Me.Panel7.Location = New System.Drawing.Point(15, 163)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(289, 207)
        Me.Panel7.TabIndex = 120
        '
        'SDAdditiveConstant
        '
        Me.SDAdditiveConstant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.SDAdditiveConstant.Location = New System.Drawing.Point(126, 164)
        Me.SDAdditiveConstant.Name = "SDAdditiveConstant"
        Me.SDAdditiveConstant.ShortcutsEnabled = False
        Me.SDAdditiveConstant.Size = New System.Drawing.Size(82, 20)
        Me.SDAdditiveConstant.TabIndex = 127
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label18.Location = New System.Drawing.Point(6, 167)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(114, 13)
        Me.Label18.TabIndex = 126
        Me.Label18.Text = "S.D. Additive Constant"
        '
        'ModelFileBrowse
        '
        Me.ModelFileBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ModelFileBrowse.Location = New System.Drawing.Point(224, 127)
        Me.ModelFileBrowse.Name = "ModelFileBrowse"
        Me.ModelFileBrowse.Size = New System.Drawing.Size(60, 21)
        Me.ModelFileBrowse.TabIndex = 125
        Me.ModelFileBrowse.Text = "Browse"
        Me.ModelFileBrowse.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label17.Location = New System.Drawing.Point(6, 131)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 13)
        Me.Label17.TabIndex = 84
        Me.Label17.Text = "Model File"
        '
        'AppendData
        '
        Me.AppendData.AutoSize = True
        Me.AppendData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.AppendData.Location = New System.Drawing.Point(60, 99)
        Me.AppendData.Name = "AppendData"
        Me.AppendData.Size = New System.Drawing.Size(89, 17)
        Me.AppendData.TabIndex = 123
        Me.AppendData.Text = "Append Data"
        Me.AppendData.UseVisualStyleBackColor = True
        '
        'GenerateFormat
        '
        Me.GenerateFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.GenerateFormat.FormattingEnabled = True
        Me.GenerateFormat.Location = New System.Drawing.Point(126, 37)
        Me.GenerateFormat.Name = "GenerateFormat"
        Me.GenerateFormat.Size = New System.Drawing.Size(92, 21)
        Me.GenerateFormat.TabIndex = 115
        '
        'ModelFile
        '
        Me.ModelFile.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ModelFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ModelFile.Location = New System.Drawing.Point(60, 128)
        Me.ModelFile.Name = "ModelFile"
        Me.ModelFile.ReadOnly = True
        Me.ModelFile.ShortcutsEnabled = False
        Me.ModelFile.Size = New System.Drawing.Size(158, 20)
        Me.ModelFile.TabIndex = 124
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label16.Location = New System.Drawing.Point(25, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 13)
        Me.Label16.TabIndex = 121
        Me.Label16.Text = "Generate Format"
        '
        'InModelFiles
        '
        Me.InModelFiles.AutoSize = True
        Me.InModelFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.InModelFiles.Location = New System.Drawing.Point(9, 70)
        Me.InModelFiles.Name = "InModelFiles"
        Me.InModelFiles.Size = New System.Drawing.Size(91, 17)
        Me.InModelFiles.TabIndex = 122
        Me.InModelFiles.Text = "In Model Files"
        Me.InModelFiles.UseVisualStyleBackColor = True
        '
        'GenerateModelData
        '
        Me.GenerateModelData.AutoSize = True
        Me.GenerateModelData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.GenerateModelData.Location = New System.Drawing.Point(9, 3)
        Me.GenerateModelData.Name = "GenerateModelData"
        Me.GenerateModelData.Size = New System.Drawing.Size(128, 17)
        Me.GenerateModelData.TabIndex = 111
        Me.GenerateModelData.Text = "Generate Model Data"
        Me.GenerateModelData.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.StdDev)
        Me.Panel4.Controls.Add(Me.ProcData)
        Me.Panel4.Controls.Add(Me.AverageReplicas)
        Me.Panel4.Location = New System.Drawing.Point(15, 72)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(286, 79)
        Me.Panel4.TabIndex = 110
        '
        'StdDev
        '
        Me.StdDev.AutoSize = True
        Me.StdDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.StdDev.Location = New System.Drawing.Point(9, 51)
        Me.StdDev.Name = "StdDev"
        Me.StdDev.Size = New System.Drawing.Size(122, 17)
        Me.StdDev.TabIndex = 113
        Me.StdDev.Text = "Standard Deviations"
        Me.StdDev.UseVisualStyleBackColor = True
        '
        'ProcData
        '
        Me.ProcData.AutoSize = True
        Me.ProcData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ProcData.Location = New System.Drawing.Point(9, 3)
        Me.ProcData.Name = "ProcData"
        Me.ProcData.Size = New System.Drawing.Size(102, 17)
        Me.ProcData.TabIndex = 111
        Me.ProcData.Text = "Processed Data"
        Me.ProcData.UseVisualStyleBackColor = True
        '
        'AverageReplicas
        '
        Me.AverageReplicas.AutoSize = True
        Me.AverageReplicas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.AverageReplicas.Location = New System.Drawing.Point(9, 28)
        Me.AverageReplicas.Name = "AverageReplicas"
        Me.AverageReplicas.Size = New System.Drawing.Size(138, 17)
        Me.AverageReplicas.TabIndex = 112
        Me.AverageReplicas.Text = "Average over replicates"
        Me.AverageReplicas.UseVisualStyleBackColor = True
        '
        'MeasurementDataPrint
        '
        Me.MeasurementDataPrint.AutoSize = True
        Me.MeasurementDataPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.MeasurementDataPrint.Location = New System.Drawing.Point(24, 49)
        Me.MeasurementDataPrint.Name = "MeasurementDataPrint"
        Me.MeasurementDataPrint.Size = New System.Drawing.Size(116, 17)
        Me.MeasurementDataPrint.TabIndex = 102
        Me.MeasurementDataPrint.Text = "Measurement Data"
        Me.MeasurementDataPrint.UseVisualStyleBackColor = True
        '
        'RetentionTimePrint
        '
        Me.RetentionTimePrint.AutoSize = True
        Me.RetentionTimePrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.RetentionTimePrint.Location = New System.Drawing.Point(24, 25)
        Me.RetentionTimePrint.Name = "RetentionTimePrint"
        Me.RetentionTimePrint.Size = New System.Drawing.Size(98, 17)
        Me.RetentionTimePrint.TabIndex = 101
        Me.RetentionTimePrint.Text = "Retention Time"
        Me.RetentionTimePrint.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataThreshold)
        Me.GroupBox1.Controls.Add(Me.Retentiontime)
        Me.GroupBox1.Controls.Add(Me.inretentiontimefile)
        Me.GroupBox1.Controls.Add(Me.AverageCarbonLabeling)
        Me.GroupBox1.Controls.Add(Me.BrowseRT)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.RetentionTimeFile)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.PoorPeak)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.DetectorLimit)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(344, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(329, 234)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data Checking Options"
        '
        'DataThreshold
        '
        Me.DataThreshold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.DataThreshold.Location = New System.Drawing.Point(115, 111)
        Me.DataThreshold.Name = "DataThreshold"
        Me.DataThreshold.ShortcutsEnabled = False
        Me.DataThreshold.Size = New System.Drawing.Size(78, 20)
        Me.DataThreshold.TabIndex = 129
        '
        'Retentiontime
        '
        Me.Retentiontime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Retentiontime.Location = New System.Drawing.Point(115, 85)
        Me.Retentiontime.Name = "Retentiontime"
        Me.Retentiontime.ShortcutsEnabled = False
        Me.Retentiontime.Size = New System.Drawing.Size(78, 20)
        Me.Retentiontime.TabIndex = 128
        '
        'inretentiontimefile
        '
        Me.inretentiontimefile.AutoSize = True
        Me.inretentiontimefile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.inretentiontimefile.Location = New System.Drawing.Point(13, 173)
        Me.inretentiontimefile.Name = "inretentiontimefile"
        Me.inretentiontimefile.Size = New System.Drawing.Size(117, 17)
        Me.inretentiontimefile.TabIndex = 87
        Me.inretentiontimefile.Text = "Retention Time File"
        Me.inretentiontimefile.UseVisualStyleBackColor = True
        '
        'AverageCarbonLabeling
        '
        Me.AverageCarbonLabeling.AutoSize = True
        Me.AverageCarbonLabeling.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.AverageCarbonLabeling.Location = New System.Drawing.Point(13, 143)
        Me.AverageCarbonLabeling.Name = "AverageCarbonLabeling"
        Me.AverageCarbonLabeling.Size = New System.Drawing.Size(148, 17)
        Me.AverageCarbonLabeling.TabIndex = 65
        Me.AverageCarbonLabeling.Text = "Average Carbon Labelling"
        Me.AverageCarbonLabeling.UseVisualStyleBackColor = True
        '
        'BrowseRT
        '
        Me.BrowseRT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.BrowseRT.Location = New System.Drawing.Point(260, 199)
        Me.BrowseRT.Name = "BrowseRT"
        Me.BrowseRT.Size = New System.Drawing.Size(60, 21)
        Me.BrowseRT.TabIndex = 86
        Me.BrowseRT.Text = "Browse"
        Me.BrowseRT.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 13)
        Me.Label13.TabIndex = 46
        Me.Label13.Text = "Set Treshold"
        '
        'RetentionTimeFile
        '
        Me.RetentionTimeFile.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.RetentionTimeFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.RetentionTimeFile.Location = New System.Drawing.Point(70, 200)
        Me.RetentionTimeFile.Name = "RetentionTimeFile"
        Me.RetentionTimeFile.ReadOnly = True
        Me.RetentionTimeFile.ShortcutsEnabled = False
        Me.RetentionTimeFile.Size = New System.Drawing.Size(184, 20)
        Me.RetentionTimeFile.TabIndex = 85
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label9.Location = New System.Drawing.Point(15, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Detector Limit"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label10.Location = New System.Drawing.Point(15, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 13)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "Poor Peak"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label12.Location = New System.Drawing.Point(15, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 13)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "Retention Time"
        '
        'PoorPeak
        '
        Me.PoorPeak.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PoorPeak.Location = New System.Drawing.Point(115, 60)
        Me.PoorPeak.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.PoorPeak.Name = "PoorPeak"
        Me.PoorPeak.Size = New System.Drawing.Size(78, 20)
        Me.PoorPeak.TabIndex = 62
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label11.Location = New System.Drawing.Point(15, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "Data Threshold"
        '
        'DetectorLimit
        '
        Me.DetectorLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.DetectorLimit.Location = New System.Drawing.Point(115, 34)
        Me.DetectorLimit.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.DetectorLimit.Name = "DetectorLimit"
        Me.DetectorLimit.Size = New System.Drawing.Size(78, 20)
        Me.DetectorLimit.TabIndex = 61
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Title = "Choose File"
        '
        'GenerateButton
        '
        Me.GenerateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GenerateButton.Location = New System.Drawing.Point(694, 386)
        Me.GenerateButton.Name = "GenerateButton"
        Me.GenerateButton.Size = New System.Drawing.Size(120, 34)
        Me.GenerateButton.TabIndex = 201
        Me.GenerateButton.Text = "Run"
        Me.GenerateButton.UseMnemonic = False
        Me.GenerateButton.UseVisualStyleBackColor = True
        '
        'QuitButton
        '
        Me.QuitButton.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.QuitButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.QuitButton.Location = New System.Drawing.Point(820, 386)
        Me.QuitButton.Name = "QuitButton"
        Me.QuitButton.Size = New System.Drawing.Size(82, 34)
        Me.QuitButton.TabIndex = 202
        Me.QuitButton.Text = "Exit"
        Me.QuitButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.NaturalAbundance)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(344, 244)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(329, 176)
        Me.GroupBox2.TabIndex = 70
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Perform Corrections"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ProtonCorr)
        Me.Panel6.Controls.Add(Me.ProtonGain)
        Me.Panel6.Controls.Add(Me.ProtonLoss)
        Me.Panel6.Location = New System.Drawing.Point(9, 21)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(309, 63)
        Me.Panel6.TabIndex = 51
        '
        'ProtonCorr
        '
        Me.ProtonCorr.AutoSize = True
        Me.ProtonCorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ProtonCorr.Location = New System.Drawing.Point(4, 3)
        Me.ProtonCorr.Name = "ProtonCorr"
        Me.ProtonCorr.Size = New System.Drawing.Size(123, 17)
        Me.ProtonCorr.TabIndex = 71
        Me.ProtonCorr.Text = "Correction on Proton"
        Me.ProtonCorr.UseVisualStyleBackColor = True
        '
        'ProtonGain
        '
        Me.ProtonGain.AutoSize = True
        Me.ProtonGain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ProtonGain.Location = New System.Drawing.Point(42, 43)
        Me.ProtonGain.Name = "ProtonGain"
        Me.ProtonGain.Size = New System.Drawing.Size(111, 17)
        Me.ProtonGain.TabIndex = 73
        Me.ProtonGain.TabStop = True
        Me.ProtonGain.Text = "Proton Gain (M+1)"
        Me.ProtonGain.UseVisualStyleBackColor = True
        '
        'ProtonLoss
        '
        Me.ProtonLoss.AutoSize = True
        Me.ProtonLoss.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ProtonLoss.Location = New System.Drawing.Point(42, 20)
        Me.ProtonLoss.Name = "ProtonLoss"
        Me.ProtonLoss.Size = New System.Drawing.Size(108, 17)
        Me.ProtonLoss.TabIndex = 72
        Me.ProtonLoss.TabStop = True
        Me.ProtonLoss.Text = "Proton Loss (M-1)"
        Me.ProtonLoss.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Biomass)
        Me.Panel5.Controls.Add(Me.BrowseOB)
        Me.Panel5.Controls.Add(Me.BiomassFile)
        Me.Panel5.Location = New System.Drawing.Point(6, 119)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(320, 51)
        Me.Panel5.TabIndex = 80
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label6.Location = New System.Drawing.Point(4, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "File Name"
        '
        'Biomass
        '
        Me.Biomass.AutoSize = True
        Me.Biomass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Biomass.Location = New System.Drawing.Point(6, 3)
        Me.Biomass.Name = "Biomass"
        Me.Biomass.Size = New System.Drawing.Size(103, 17)
        Me.Biomass.TabIndex = 81
        Me.Biomass.Text = "Original Biomass"
        Me.Biomass.UseVisualStyleBackColor = True
        '
        'BrowseOB
        '
        Me.BrowseOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.BrowseOB.Location = New System.Drawing.Point(254, 22)
        Me.BrowseOB.Name = "BrowseOB"
        Me.BrowseOB.Size = New System.Drawing.Size(60, 19)
        Me.BrowseOB.TabIndex = 83
        Me.BrowseOB.Text = "Browse"
        Me.BrowseOB.UseVisualStyleBackColor = True
        '
        'BiomassFile
        '
        Me.BiomassFile.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BiomassFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.BiomassFile.Location = New System.Drawing.Point(64, 23)
        Me.BiomassFile.Name = "BiomassFile"
        Me.BiomassFile.ReadOnly = True
        Me.BiomassFile.ShortcutsEnabled = False
        Me.BiomassFile.Size = New System.Drawing.Size(184, 20)
        Me.BiomassFile.TabIndex = 82
        '
        'NaturalAbundance
        '
        Me.NaturalAbundance.AutoSize = True
        Me.NaturalAbundance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.NaturalAbundance.Location = New System.Drawing.Point(12, 86)
        Me.NaturalAbundance.Name = "NaturalAbundance"
        Me.NaturalAbundance.Size = New System.Drawing.Size(118, 17)
        Me.NaturalAbundance.TabIndex = 74
        Me.NaturalAbundance.Text = "Natural Abundance"
        Me.NaturalAbundance.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(164, 7)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(46, 21)
        Me.ComboBox1.TabIndex = 51
        '
        'Help
        '
        Me.Help.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help.Location = New System.Drawing.Point(911, 386)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(75, 34)
        Me.Help.TabIndex = 203
        Me.Help.Text = "Help"
        Me.Help.UseVisualStyleBackColor = True
        '
        'FluxY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(995, 432)
        Me.ControlBox = False
        Me.Controls.Add(Me.Help)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.QuitButton)
        Me.Controls.Add(Me.GenerateButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.AdditionalData)
        Me.Controls.Add(Me.DataRelatedOptions)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FluxY"
        Me.Text = "FluxY"
        Me.DataRelatedOptions.ResumeLayout(False)
        Me.DataRelatedOptions.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.MnumCn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mminusn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.MSDataType.ResumeLayout(False)
        Me.MSDataType.PerformLayout()
        Me.AdditionalData.ResumeLayout(False)
        Me.AdditionalData.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PoorPeak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetectorLimit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataRelatedOptions As System.Windows.Forms.GroupBox
    Friend WithEvents AdditionalData As System.Windows.Forms.GroupBox
    Friend WithEvents MeasurementDataPrint As System.Windows.Forms.CheckBox
    Friend WithEvents ProcData As System.Windows.Forms.CheckBox
    Friend WithEvents RetentionTimePrint As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AverageReplicas As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents StdDev As System.Windows.Forms.CheckBox
    Friend WithEvents BrowseData As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GenerateButton As System.Windows.Forms.Button
    Friend WithEvents QuitButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BrowseOB As System.Windows.Forms.Button
    Friend WithEvents BiomassFile As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ProtonGain As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Biomass As System.Windows.Forms.CheckBox
    Friend WithEvents NaturalAbundance As System.Windows.Forms.CheckBox
    Friend WithEvents ProtonLoss As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents NumberOfReplicates As System.Windows.Forms.TextBox
    Friend WithEvents Replicate As System.Windows.Forms.CheckBox
    Friend WithEvents BrowseReplicate As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ReplicateFile As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MSDataType As System.Windows.Forms.Panel
    Friend WithEvents PoorPeak As System.Windows.Forms.NumericUpDown
    Friend WithEvents DetectorLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents AverageCarbonLabeling As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ProtonCorr As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DerivatizationAgent As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MSDataFileType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SelectDataType As System.Windows.Forms.ComboBox
    Friend WithEvents MnumCn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Mminusn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TypeOfData As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Help As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ModelFileBrowse As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents AppendData As System.Windows.Forms.CheckBox
    Friend WithEvents GenerateFormat As System.Windows.Forms.ComboBox
    Friend WithEvents ModelFile As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents InModelFiles As System.Windows.Forms.CheckBox
    Friend WithEvents GenerateModelData As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents SDAdditiveConstant As System.Windows.Forms.TextBox
    Friend WithEvents BrowseRT As System.Windows.Forms.Button
    Friend WithEvents RetentionTimeFile As System.Windows.Forms.TextBox
    Friend WithEvents inretentiontimefile As System.Windows.Forms.CheckBox
    Friend WithEvents Retentiontime As System.Windows.Forms.TextBox
    Friend WithEvents MSDataFile As System.Windows.Forms.TextBox
    Friend WithEvents DataThreshold As System.Windows.Forms.TextBox

End Class
