<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCrViewerRiz
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーは、 
    '変更するにはこのプロシージャをフォーム デザイナーを使用して変更します。 
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCrViewerRiz))
        Me.crvOld = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.crvNew = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.SuspendLayout()
        '
        'crvOld
        '
        Me.crvOld.ActiveViewIndex = -1
        Me.crvOld.AllowDrop = True
        Me.crvOld.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.crvOld.DisplayGroupTree = False
        Me.crvOld.Dock = System.Windows.Forms.DockStyle.Left
        Me.crvOld.Location = New System.Drawing.Point(6, 6)
        Me.crvOld.Name = "crvOld"
        Me.crvOld.SelectionFormula = ""
        Me.crvOld.ShowExportButton = False
        Me.crvOld.Size = New System.Drawing.Size(493, 713)
        Me.crvOld.TabIndex = 1
        Me.crvOld.ViewTimeSelectionFormula = ""
        '
        'crvNew
        '
        Me.crvNew.ActiveViewIndex = -1
        Me.crvNew.AllowDrop = True
        Me.crvNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.crvNew.DisplayGroupTree = False
        Me.crvNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crvNew.Location = New System.Drawing.Point(507, 6)
        Me.crvNew.Name = "crvNew"
        Me.crvNew.SelectionFormula = ""
        Me.crvNew.ShowExportButton = False
        Me.crvNew.Size = New System.Drawing.Size(495, 713)
        Me.crvNew.TabIndex = 1
        Me.crvNew.ViewTimeSelectionFormula = ""
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(499, 6)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(8, 713)
        Me.Splitter1.TabIndex = 58
        Me.Splitter1.TabStop = False
        '
        'FrmCrViewerRiz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 725)
        Me.Controls.Add(Me.crvNew)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.crvOld)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCrViewerRiz"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CrystalReportViewer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents crvOld As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents crvNew As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter

End Class
