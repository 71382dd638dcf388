<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Musterilistesi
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
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Musterilistesi))
        Me.musterilerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dotnetKargoDataSet = New dotnetKargoClient.dotnetKargoDataSet()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.musterilerTableAdapter = New dotnetKargoClient.dotnetKargoDataSetTableAdapters.musterilerTableAdapter()
        CType(Me.musterilerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dotnetKargoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'musterilerBindingSource
        '
        Me.musterilerBindingSource.DataMember = "musteriler"
        Me.musterilerBindingSource.DataSource = Me.dotnetKargoDataSet
        '
        'dotnetKargoDataSet
        '
        Me.dotnetKargoDataSet.DataSetName = "dotnetKargoDataSet"
        Me.dotnetKargoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSetMusteriler"
        ReportDataSource1.Value = Me.musterilerBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "dotnetKargoClient.ReportMusteriListesi.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(667, 503)
        Me.ReportViewer1.TabIndex = 0
        '
        'musterilerTableAdapter
        '
        Me.musterilerTableAdapter.ClearBeforeFill = True
        '
        'Musterilistesi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 503)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Musterilistesi"
        Me.Text = "Musterilistesi"
        CType(Me.musterilerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dotnetKargoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents musterilerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dotnetKargoDataSet As dotnetKargoClient.dotnetKargoDataSet
    Friend WithEvents musterilerTableAdapter As dotnetKargoClient.dotnetKargoDataSetTableAdapters.musterilerTableAdapter
End Class
