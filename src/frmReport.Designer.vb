<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource4 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource5 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource6 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource7 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource8 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim BindingSource10 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource10 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource11 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource12 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReport))
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsTraccia1 = New MICRO_RTU_GP_CONFIGURATOR.dsTraccia()
        Me.BindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSource3 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSource4 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSource5 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSource6 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSource7 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSource8 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSource9 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsTraccia21 = New MICRO_RTU_GP_CONFIGURATOR.dsTraccia2()
        Me.BindingSource11 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsImage1 = New MICRO_RTU_GP_CONFIGURATOR.dsImage()
        Me.BindingSource12 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsImage2 = New MICRO_RTU_GP_CONFIGURATOR.dsImage()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.btnStampaPDF = New System.Windows.Forms.Button()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTraccia1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTraccia21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsImage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsImage2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "DataTable1"
        Me.BindingSource1.DataSource = Me.DsTraccia1
        '
        'DsTraccia1
        '
        Me.DsTraccia1.DataSetName = "dsTraccia"
        Me.DsTraccia1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingSource2
        '
        Me.BindingSource2.DataMember = "DataTable2"
        Me.BindingSource2.DataSource = Me.DsTraccia1
        '
        'BindingSource3
        '
        Me.BindingSource3.DataMember = "DataTable3"
        Me.BindingSource3.DataSource = Me.DsTraccia1
        '
        'BindingSource4
        '
        Me.BindingSource4.DataMember = "DataTable4"
        Me.BindingSource4.DataSource = Me.DsTraccia1
        '
        'BindingSource5
        '
        Me.BindingSource5.DataMember = "DataTable5"
        Me.BindingSource5.DataSource = Me.DsTraccia1
        '
        'BindingSource6
        '
        Me.BindingSource6.DataMember = "DataTable6"
        Me.BindingSource6.DataSource = Me.DsTraccia1
        '
        'BindingSource7
        '
        Me.BindingSource7.DataMember = "DataTable7"
        Me.BindingSource7.DataSource = Me.DsTraccia1
        '
        'BindingSource8
        '
        Me.BindingSource8.DataMember = "DataTable8"
        Me.BindingSource8.DataSource = Me.DsTraccia1
        '
        'BindingSource9
        '
        Me.BindingSource9.DataMember = "DataTable1"
        Me.BindingSource9.DataSource = Me.DsTraccia21
        '
        'DsTraccia21
        '
        Me.DsTraccia21.DataSetName = "dsTraccia2"
        Me.DsTraccia21.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingSource11
        '
        Me.BindingSource11.DataMember = "DataTable1"
        Me.BindingSource11.DataSource = Me.DsImage1
        '
        'DsImage1
        '
        Me.DsImage1.DataSetName = "dsImage"
        Me.DsImage1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingSource12
        '
        Me.BindingSource12.DataMember = "DataTable1"
        Me.BindingSource12.DataSource = Me.DsImage2
        '
        'DsImage2
        '
        Me.DsImage2.DataSetName = "dsImage"
        Me.DsImage2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "dsTraccia_DataTable1"
        ReportDataSource1.Value = Me.BindingSource1
        ReportDataSource2.Name = "dsTraccia_DataTable2"
        ReportDataSource2.Value = Me.BindingSource2
        ReportDataSource3.Name = "dsTraccia_DataTable3"
        ReportDataSource3.Value = Me.BindingSource3
        ReportDataSource4.Name = "dsTraccia_DataTable4"
        ReportDataSource4.Value = Me.BindingSource4
        ReportDataSource5.Name = "dsTraccia_DataTable5"
        ReportDataSource5.Value = Me.BindingSource5
        ReportDataSource6.Name = "dsTraccia_DataTable6"
        ReportDataSource6.Value = Me.BindingSource6
        ReportDataSource7.Name = "dsTraccia_DataTable7"
        ReportDataSource7.Value = Me.BindingSource7
        ReportDataSource8.Name = "dsTraccia_DataTable8"
        ReportDataSource8.Value = Me.BindingSource8
        BindingSource10.Name = "dsTraccia2_DataTable1"
        BindingSource10.Value = Me.BindingSource9
        ReportDataSource10.Name = "Datastore_clsReportImage"
        ReportDataSource11.Name = "dsImage_DataTable1"
        ReportDataSource11.Value = Me.BindingSource11
        ReportDataSource12.Name = "dsImage2_DataTable1"
        ReportDataSource12.Value = Me.BindingSource12
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource4)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource5)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource6)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource7)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource8)
        Me.ReportViewer1.LocalReport.DataSources.Add(BindingSource10)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource10)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource11)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource12)
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "MICRO_RTU_GP_CONFIGURATOR.ReportDS.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(798, 281)
        Me.ReportViewer1.TabIndex = 0
        '
        'btnStampaPDF
        '
        Me.btnStampaPDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampaPDF.Location = New System.Drawing.Point(284, 6)
        Me.btnStampaPDF.Name = "btnStampaPDF"
        Me.btnStampaPDF.Size = New System.Drawing.Size(92, 40)
        Me.btnStampaPDF.TabIndex = 10
        Me.btnStampaPDF.Text = "STAMPA PDF"
        Me.btnStampaPDF.UseVisualStyleBackColor = True
        '
        'btnStampa
        '
        Me.btnStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampa.Location = New System.Drawing.Point(145, 6)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(92, 40)
        Me.btnStampa.TabIndex = 9
        Me.btnStampa.Text = "STAMPA"
        Me.btnStampa.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(3, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(92, 40)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ReportViewer1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2MinSize = 10
        Me.SplitContainer1.Size = New System.Drawing.Size(798, 361)
        Me.SplitContainer1.SplitterDistance = 281
        Me.SplitContainer1.TabIndex = 11
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnStampaPDF)
        Me.Panel1.Controls.Add(Me.btnStampa)
        Me.Panel1.Location = New System.Drawing.Point(209, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(379, 51)
        Me.Panel1.TabIndex = 11
        '
        'frmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 361)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReport"
        Me.Text = "Report"
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTraccia1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTraccia21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsImage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsImage2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents btnStampaPDF As System.Windows.Forms.Button
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DsTraccia1 As MICRO_RTU_GP_CONFIGURATOR.dsTraccia
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource3 As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource4 As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource5 As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource6 As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource7 As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource8 As System.Windows.Forms.BindingSource
    Friend WithEvents DsTraccia21 As MICRO_RTU_GP_CONFIGURATOR.dsTraccia2
    Friend WithEvents BindingSource9 As System.Windows.Forms.BindingSource
    Friend WithEvents DsImage1 As MICRO_RTU_GP_CONFIGURATOR.dsImage
    Friend WithEvents BindingSource11 As System.Windows.Forms.BindingSource
    Friend WithEvents DsImage2 As MICRO_RTU_GP_CONFIGURATOR.dsImage
    Friend WithEvents BindingSource12 As System.Windows.Forms.BindingSource
End Class
