<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.lblUpdate = New System.Windows.Forms.Label()
        Me.rbtnDaily = New System.Windows.Forms.RadioButton()
        Me.rbtnWeekly = New System.Windows.Forms.RadioButton()
        Me.rbtnMonthly = New System.Windows.Forms.RadioButton()
        Me.rbtnStartup = New System.Windows.Forms.RadioButton()
        Me.lblUpdateStatus = New System.Windows.Forms.Label()
        Me.lblLastUpdated = New System.Windows.Forms.Label()
        Me.lblLastUpdateDisplay = New System.Windows.Forms.Label()
        Me.picUpdateStatus = New System.Windows.Forms.PictureBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.lblProgrammer = New System.Windows.Forms.Label()
        Me.lblConceptBy = New System.Windows.Forms.Label()
        Me.lblMadeFor = New System.Windows.Forms.Label()
        Me.lblGalviTo = New System.Windows.Forms.LinkLabel()
        Me.chkStartup = New System.Windows.Forms.CheckBox()
        CType(Me.picUpdateStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblUpdate
        '
        Me.lblUpdate.AutoSize = True
        Me.lblUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lblUpdate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUpdate.Location = New System.Drawing.Point(227, 1)
        Me.lblUpdate.Name = "lblUpdate"
        Me.lblUpdate.Size = New System.Drawing.Size(110, 16)
        Me.lblUpdate.TabIndex = 0
        Me.lblUpdate.Text = "Update Interval"
        '
        'rbtnDaily
        '
        Me.rbtnDaily.AutoSize = True
        Me.rbtnDaily.BackColor = System.Drawing.Color.Transparent
        Me.rbtnDaily.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtnDaily.Location = New System.Drawing.Point(235, 20)
        Me.rbtnDaily.Name = "rbtnDaily"
        Me.rbtnDaily.Size = New System.Drawing.Size(48, 17)
        Me.rbtnDaily.TabIndex = 1
        Me.rbtnDaily.TabStop = True
        Me.rbtnDaily.Text = "Daily"
        Me.rbtnDaily.UseVisualStyleBackColor = False
        '
        'rbtnWeekly
        '
        Me.rbtnWeekly.AutoSize = True
        Me.rbtnWeekly.BackColor = System.Drawing.Color.Transparent
        Me.rbtnWeekly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtnWeekly.Location = New System.Drawing.Point(235, 36)
        Me.rbtnWeekly.Name = "rbtnWeekly"
        Me.rbtnWeekly.Size = New System.Drawing.Size(61, 17)
        Me.rbtnWeekly.TabIndex = 2
        Me.rbtnWeekly.TabStop = True
        Me.rbtnWeekly.Text = "Weekly"
        Me.rbtnWeekly.UseVisualStyleBackColor = False
        '
        'rbtnMonthly
        '
        Me.rbtnMonthly.AutoSize = True
        Me.rbtnMonthly.BackColor = System.Drawing.Color.Transparent
        Me.rbtnMonthly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtnMonthly.Location = New System.Drawing.Point(235, 52)
        Me.rbtnMonthly.Name = "rbtnMonthly"
        Me.rbtnMonthly.Size = New System.Drawing.Size(62, 17)
        Me.rbtnMonthly.TabIndex = 3
        Me.rbtnMonthly.TabStop = True
        Me.rbtnMonthly.Text = "Monthly"
        Me.rbtnMonthly.UseVisualStyleBackColor = False
        '
        'rbtnStartup
        '
        Me.rbtnStartup.AutoSize = True
        Me.rbtnStartup.BackColor = System.Drawing.Color.Transparent
        Me.rbtnStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtnStartup.Location = New System.Drawing.Point(235, 70)
        Me.rbtnStartup.Name = "rbtnStartup"
        Me.rbtnStartup.Size = New System.Drawing.Size(59, 17)
        Me.rbtnStartup.TabIndex = 4
        Me.rbtnStartup.TabStop = True
        Me.rbtnStartup.Text = "Startup"
        Me.rbtnStartup.UseVisualStyleBackColor = False
        '
        'lblUpdateStatus
        '
        Me.lblUpdateStatus.AutoSize = True
        Me.lblUpdateStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblUpdateStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUpdateStatus.Location = New System.Drawing.Point(75, 22)
        Me.lblUpdateStatus.Name = "lblUpdateStatus"
        Me.lblUpdateStatus.Size = New System.Drawing.Size(125, 16)
        Me.lblUpdateStatus.TabIndex = 6
        Me.lblUpdateStatus.Text = "Update Completed..."
        '
        'lblLastUpdated
        '
        Me.lblLastUpdated.AutoSize = True
        Me.lblLastUpdated.BackColor = System.Drawing.Color.Transparent
        Me.lblLastUpdated.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastUpdated.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastUpdated.Location = New System.Drawing.Point(75, 37)
        Me.lblLastUpdated.Name = "lblLastUpdated"
        Me.lblLastUpdated.Size = New System.Drawing.Size(86, 16)
        Me.lblLastUpdated.TabIndex = 8
        Me.lblLastUpdated.Text = "Last updated:"
        '
        'lblLastUpdateDisplay
        '
        Me.lblLastUpdateDisplay.AutoSize = True
        Me.lblLastUpdateDisplay.BackColor = System.Drawing.Color.Transparent
        Me.lblLastUpdateDisplay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastUpdateDisplay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastUpdateDisplay.Location = New System.Drawing.Point(159, 37)
        Me.lblLastUpdateDisplay.Name = "lblLastUpdateDisplay"
        Me.lblLastUpdateDisplay.Size = New System.Drawing.Size(29, 16)
        Me.lblLastUpdateDisplay.TabIndex = 9
        Me.lblLastUpdateDisplay.Text = "N/A"
        '
        'picUpdateStatus
        '
        Me.picUpdateStatus.BackColor = System.Drawing.Color.Transparent
        Me.picUpdateStatus.Image = My.Resources.Resources.Done
        Me.picUpdateStatus.Location = New System.Drawing.Point(5, 6)
        Me.picUpdateStatus.Name = "picUpdateStatus"
        Me.picUpdateStatus.Size = New System.Drawing.Size(64, 64)
        Me.picUpdateStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUpdateStatus.TabIndex = 7
        Me.picUpdateStatus.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSave.Location = New System.Drawing.Point(15, 83)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnExit.Location = New System.Drawing.Point(125, 83)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 11
        Me.btnExit.Text = "&Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lblProgrammer
        '
        Me.lblProgrammer.AutoSize = True
        Me.lblProgrammer.BackColor = System.Drawing.Color.Transparent
        Me.lblProgrammer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgrammer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProgrammer.Location = New System.Drawing.Point(12, 126)
        Me.lblProgrammer.Name = "lblProgrammer"
        Me.lblProgrammer.Size = New System.Drawing.Size(144, 13)
        Me.lblProgrammer.TabIndex = 12
        Me.lblProgrammer.Text = "Programmer: Sam Carter"
        '
        'lblConceptBy
        '
        Me.lblConceptBy.AutoSize = True
        Me.lblConceptBy.BackColor = System.Drawing.Color.Transparent
        Me.lblConceptBy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConceptBy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConceptBy.Location = New System.Drawing.Point(12, 113)
        Me.lblConceptBy.Name = "lblConceptBy"
        Me.lblConceptBy.Size = New System.Drawing.Size(118, 13)
        Me.lblConceptBy.TabIndex = 13
        Me.lblConceptBy.Text = "Concept: J.D. Miller"
        '
        'lblMadeFor
        '
        Me.lblMadeFor.AutoSize = True
        Me.lblMadeFor.BackColor = System.Drawing.Color.Transparent
        Me.lblMadeFor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMadeFor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMadeFor.Location = New System.Drawing.Point(172, 126)
        Me.lblMadeFor.Name = "lblMadeFor"
        Me.lblMadeFor.Size = New System.Drawing.Size(70, 13)
        Me.lblMadeFor.TabIndex = 14
        Me.lblMadeFor.Text = "Released by:"
        '
        'lblGalviTo
        '
        Me.lblGalviTo.AutoSize = True
        Me.lblGalviTo.Location = New System.Drawing.Point(238, 126)
        Me.lblGalviTo.Name = "lblGalviTo"
        Me.lblGalviTo.Size = New System.Drawing.Size(94, 13)
        Me.lblGalviTo.TabIndex = 15
        Me.lblGalviTo.TabStop = True
        Me.lblGalviTo.Text = "toolsblog.example"
        '
        'chkStartup
        '
        Me.chkStartup.AutoSize = True
        Me.chkStartup.Checked = True
        Me.chkStartup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStartup.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkStartup.Location = New System.Drawing.Point(235, 92)
        Me.chkStartup.Name = "chkStartup"
        Me.chkStartup.Size = New System.Drawing.Size(98, 17)
        Me.chkStartup.TabIndex = 16
        Me.chkStartup.Text = "Run on Startup"
        Me.chkStartup.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(335, 144)
        Me.Controls.Add(Me.chkStartup)
        Me.Controls.Add(Me.lblGalviTo)
        Me.Controls.Add(Me.lblMadeFor)
        Me.Controls.Add(Me.lblConceptBy)
        Me.Controls.Add(Me.lblProgrammer)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblLastUpdateDisplay)
        Me.Controls.Add(Me.lblLastUpdated)
        Me.Controls.Add(Me.picUpdateStatus)
        Me.Controls.Add(Me.lblUpdateStatus)
        Me.Controls.Add(Me.rbtnStartup)
        Me.Controls.Add(Me.rbtnMonthly)
        Me.Controls.Add(Me.rbtnWeekly)
        Me.Controls.Add(Me.rbtnDaily)
        Me.Controls.Add(Me.lblUpdate)
        Me.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MSE Update Utility v1.1"
        CType(Me.picUpdateStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUpdate As System.Windows.Forms.Label
    Friend WithEvents rbtnDaily As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnWeekly As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnStartup As System.Windows.Forms.RadioButton
    Friend WithEvents lblUpdateStatus As System.Windows.Forms.Label
    Friend WithEvents picUpdateStatus As System.Windows.Forms.PictureBox
    Friend WithEvents lblLastUpdated As System.Windows.Forms.Label
    Friend WithEvents lblLastUpdateDisplay As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblProgrammer As System.Windows.Forms.Label
    Friend WithEvents lblConceptBy As System.Windows.Forms.Label
    Friend WithEvents lblMadeFor As System.Windows.Forms.Label
    Friend WithEvents lblGalviTo As System.Windows.Forms.LinkLabel
    Friend WithEvents chkStartup As System.Windows.Forms.CheckBox
End Class
