<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Push_frm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Push_frm))
        Me.myProgress = New System.Windows.Forms.ProgressBar
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.ViewLog = New System.Windows.Forms.Button
        Me.chk_close = New System.Windows.Forms.CheckBox
        Me.uploadTime = New System.Windows.Forms.Timer(Me.components)
        Me.myIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.hd1 = New System.Windows.Forms.ColumnHeader
        Me.statuscol = New System.Windows.Forms.ColumnHeader
        Me.fileName = New System.Windows.Forms.ColumnHeader
        Me.theFileViewer = New System.Windows.Forms.ListView
        Me.overallProg = New System.Windows.Forms.ProgressBar
        Me.myTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.gal_LBL = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'myProgress
        '
        Me.myProgress.Location = New System.Drawing.Point(24, 337)
        Me.myProgress.Name = "myProgress"
        Me.myProgress.Size = New System.Drawing.Size(280, 17)
        Me.myProgress.TabIndex = 0
        Me.myTips.SetToolTip(Me.myProgress, "File Progress")
        '
        'btn_cancel
        '
        Me.btn_cancel.BackColor = System.Drawing.Color.Transparent
        Me.btn_cancel.Location = New System.Drawing.Point(543, 360)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 27)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = "Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = False
        '
        'ViewLog
        '
        Me.ViewLog.BackColor = System.Drawing.Color.Transparent
        Me.ViewLog.Location = New System.Drawing.Point(421, 360)
        Me.ViewLog.Name = "ViewLog"
        Me.ViewLog.Size = New System.Drawing.Size(116, 27)
        Me.ViewLog.TabIndex = 4
        Me.ViewLog.Text = "View Error Log"
        Me.ViewLog.UseVisualStyleBackColor = False
        Me.ViewLog.Visible = False
        '
        'chk_close
        '
        Me.chk_close.AutoSize = True
        Me.chk_close.BackColor = System.Drawing.Color.Transparent
        Me.chk_close.ForeColor = System.Drawing.Color.White
        Me.chk_close.Location = New System.Drawing.Point(24, 364)
        Me.chk_close.Name = "chk_close"
        Me.chk_close.Size = New System.Drawing.Size(254, 20)
        Me.chk_close.TabIndex = 6
        Me.chk_close.Text = "Close window when upload completes"
        Me.chk_close.UseVisualStyleBackColor = False
        '
        'uploadTime
        '
        Me.uploadTime.Interval = 200
        '
        'myIcon
        '
        Me.myIcon.Icon = CType(resources.GetObject("myIcon.Icon"), System.Drawing.Icon)
        Me.myIcon.Text = "Express Send For Zenfolio"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "apply.png")
        Me.ImageList1.Images.SetKeyName(1, "cancel.png")
        Me.ImageList1.Images.SetKeyName(2, "info.png")
        Me.ImageList1.Images.SetKeyName(3, "hard disk_web.png")
        Me.ImageList1.Images.SetKeyName(4, "delivery.png")
        '
        'hd1
        '
        Me.hd1.Text = ""
        '
        'statuscol
        '
        Me.statuscol.Text = "Status"
        Me.statuscol.Width = 200
        '
        'fileName
        '
        Me.fileName.Text = "File"
        Me.fileName.Width = 345
        '
        'theFileViewer
        '
        Me.theFileViewer.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.hd1, Me.statuscol, Me.fileName})
        Me.theFileViewer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.theFileViewer.FullRowSelect = True
        Me.theFileViewer.GridLines = True
        Me.theFileViewer.LargeImageList = Me.ImageList1
        Me.theFileViewer.Location = New System.Drawing.Point(0, 70)
        Me.theFileViewer.Name = "theFileViewer"
        Me.theFileViewer.Size = New System.Drawing.Size(630, 261)
        Me.theFileViewer.SmallImageList = Me.ImageList1
        Me.theFileViewer.TabIndex = 7
        Me.theFileViewer.UseCompatibleStateImageBehavior = False
        Me.theFileViewer.View = System.Windows.Forms.View.Details
        '
        'overallProg
        '
        Me.overallProg.Location = New System.Drawing.Point(338, 337)
        Me.overallProg.Name = "overallProg"
        Me.overallProg.Size = New System.Drawing.Size(280, 17)
        Me.overallProg.TabIndex = 8
        Me.myTips.SetToolTip(Me.overallProg, "Overall Upload Progress")
        '
        'gal_LBL
        '
        Me.gal_LBL.BackColor = System.Drawing.Color.Transparent
        Me.gal_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gal_LBL.ForeColor = System.Drawing.Color.White
        Me.gal_LBL.Location = New System.Drawing.Point(421, 32)
        Me.gal_LBL.Name = "gal_LBL"
        Me.gal_LBL.Size = New System.Drawing.Size(181, 19)
        Me.gal_LBL.TabIndex = 9
        Me.gal_LBL.Text = "gallery: Wedding 2008x09r"
        Me.gal_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Push_frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = My.Resources.upload_bg
        Me.ClientSize = New System.Drawing.Size(630, 399)
        Me.Controls.Add(Me.gal_LBL)
        Me.Controls.Add(Me.overallProg)
        Me.Controls.Add(Me.theFileViewer)
        Me.Controls.Add(Me.chk_close)
        Me.Controls.Add(Me.ViewLog)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.myProgress)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Push_frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Zenfolio Express Send"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents myProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents ViewLog As System.Windows.Forms.Button
    Friend WithEvents chk_close As System.Windows.Forms.CheckBox
    Friend WithEvents uploadTime As System.Windows.Forms.Timer
    Friend WithEvents myIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents hd1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents statuscol As System.Windows.Forms.ColumnHeader
    Friend WithEvents fileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents theFileViewer As System.Windows.Forms.ListView
    Friend WithEvents overallProg As System.Windows.Forms.ProgressBar
    Friend WithEvents myTips As System.Windows.Forms.ToolTip
    Friend WithEvents gal_LBL As System.Windows.Forms.Label
End Class
