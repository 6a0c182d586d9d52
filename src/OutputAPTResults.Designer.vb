<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class OutputAPTResults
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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.cmdDone = New System.Windows.Forms.Button
        Me.cmdOpenAirportSummary = New System.Windows.Forms.Button
        Me.cmdAirportSummaryRisk = New System.Windows.Forms.Button
        Me.cmdAirportSummary = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "xlsx files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(107, 294)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(85, 32)
        Me.cmdDone.TabIndex = 43
        Me.cmdDone.Text = "Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'cmdOpenAirportSummary
        '
        Me.cmdOpenAirportSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOpenAirportSummary.Location = New System.Drawing.Point(69, 191)
        Me.cmdOpenAirportSummary.Name = "cmdOpenAirportSummary"
        Me.cmdOpenAirportSummary.Size = New System.Drawing.Size(156, 44)
        Me.cmdOpenAirportSummary.TabIndex = 15
        Me.cmdOpenAirportSummary.Text = "Open Existing Airport Summary"
        Me.cmdOpenAirportSummary.UseVisualStyleBackColor = True
        '
        'cmdAirportSummaryRisk
        '
        Me.cmdAirportSummaryRisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAirportSummaryRisk.Location = New System.Drawing.Point(69, 124)
        Me.cmdAirportSummaryRisk.Name = "cmdAirportSummaryRisk"
        Me.cmdAirportSummaryRisk.Size = New System.Drawing.Size(156, 44)
        Me.cmdAirportSummaryRisk.TabIndex = 14
        Me.cmdAirportSummaryRisk.Text = "Create Airport Summary for Risk Analysis"
        Me.cmdAirportSummaryRisk.UseVisualStyleBackColor = True
        '
        'cmdAirportSummary
        '
        Me.cmdAirportSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAirportSummary.Location = New System.Drawing.Point(69, 56)
        Me.cmdAirportSummary.Name = "cmdAirportSummary"
        Me.cmdAirportSummary.Size = New System.Drawing.Size(156, 44)
        Me.cmdAirportSummary.TabIndex = 13
        Me.cmdAirportSummary.Text = "Create Airport Summary for Normal Analysis"
        Me.cmdAirportSummary.UseVisualStyleBackColor = True
        '
        'OutputAPTResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 377)
        Me.Controls.Add(Me.cmdOpenAirportSummary)
        Me.Controls.Add(Me.cmdAirportSummaryRisk)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.cmdAirportSummary)
        Me.Name = "OutputAPTResults"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Output Airport Risk"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents cmdAirportSummaryRisk As System.Windows.Forms.Button
    Friend WithEvents cmdAirportSummary As System.Windows.Forms.Button
    Friend WithEvents cmdOpenAirportSummary As System.Windows.Forms.Button
End Class
