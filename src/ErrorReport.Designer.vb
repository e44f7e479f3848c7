<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ErrorReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ErrorReport))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.emailBox = New System.Windows.Forms.TextBox()
        Me.showReportText = New System.Windows.Forms.LinkLabel()
        Me.noSend = New System.Windows.Forms.Button()
        Me.SendErr = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.makeLog = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(12, 12)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(540, 321)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Error File"
        Me.ColumnHeader1.Width = 129
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Error Message"
        Me.ColumnHeader2.Width = 383
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 359)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(178, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Email Address: (not required)"
        '
        'emailBox
        '
        Me.emailBox.Location = New System.Drawing.Point(196, 358)
        Me.emailBox.Name = "emailBox"
        Me.emailBox.Size = New System.Drawing.Size(356, 20)
        Me.emailBox.TabIndex = 13
        '
        'showReportText
        '
        Me.showReportText.AutoSize = True
        Me.showReportText.Location = New System.Drawing.Point(379, 381)
        Me.showReportText.Name = "showReportText"
        Me.showReportText.Size = New System.Drawing.Size(173, 13)
        Me.showReportText.TabIndex = 12
        Me.showReportText.TabStop = True
        Me.showReportText.Text = "what is included in this error report?"
        '
        'noSend
        '
        Me.noSend.Location = New System.Drawing.Point(422, 397)
        Me.noSend.Name = "noSend"
        Me.noSend.Size = New System.Drawing.Size(130, 23)
        Me.noSend.TabIndex = 11
        Me.noSend.Text = "Don't Send Report"
        Me.noSend.UseVisualStyleBackColor = True
        '
        'SendErr
        '
        Me.SendErr.Location = New System.Drawing.Point(286, 397)
        Me.SendErr.Name = "SendErr"
        Me.SendErr.Size = New System.Drawing.Size(130, 23)
        Me.SendErr.TabIndex = 10
        Me.SendErr.Text = "Send Error Report"
        Me.SendErr.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 336)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(394, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Report this error to Sample Software (the developer of this software)?"
        '
        'makeLog
        '
        Me.makeLog.Location = New System.Drawing.Point(150, 397)
        Me.makeLog.Name = "makeLog"
        Me.makeLog.Size = New System.Drawing.Size(130, 23)
        Me.makeLog.TabIndex = 15
        Me.makeLog.Text = "Write Log File"
        Me.makeLog.UseVisualStyleBackColor = True
        '
        'ErrorReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 428)
        Me.Controls.Add(Me.makeLog)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.emailBox)
        Me.Controls.Add(Me.showReportText)
        Me.Controls.Add(Me.noSend)
        Me.Controls.Add(Me.SendErr)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ErrorReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error Log"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents emailBox As System.Windows.Forms.TextBox
    Friend WithEvents showReportText As System.Windows.Forms.LinkLabel
    Friend WithEvents noSend As System.Windows.Forms.Button
    Friend WithEvents SendErr As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents makeLog As System.Windows.Forms.Button
End Class
