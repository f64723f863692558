<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateTicket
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
        Me.cbxContact = New System.Windows.Forms.ComboBox()
        Me.lblSeverity = New System.Windows.Forms.Label()
        Me.cbxSeverity = New System.Windows.Forms.ComboBox()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.lblApplication = New System.Windows.Forms.Label()
        Me.cbxApplication = New System.Windows.Forms.ComboBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.cbxStatus = New System.Windows.Forms.ComboBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cbxAssignedTo = New System.Windows.Forms.ComboBox()
        Me.lblAssign = New System.Windows.Forms.Label()
        Me.butCreate = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.rtbDescription = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'cbxContact
        '
        Me.cbxContact.FormattingEnabled = True
        Me.cbxSeverity.Items.AddRange(New Object() {"High", "Medium", "Low"})
        Me.cbxContact.Location = New System.Drawing.Point(86, 12)
        Me.cbxContact.Name = "cbxContact"
        Me.cbxContact.Size = New System.Drawing.Size(125, 21)
        Me.cbxContact.TabIndex = 0
        '
        'lblSeverity
        '
        Me.lblSeverity.AutoSize = True
        Me.lblSeverity.Location = New System.Drawing.Point(14, 42)
        Me.lblSeverity.Name = "lblSeverity"
        Me.lblSeverity.Size = New System.Drawing.Size(45, 13)
        Me.lblSeverity.TabIndex = 1
        Me.lblSeverity.Text = "Severity"
        '
        'cbxSeverity
        '
        Me.cbxSeverity.FormattingEnabled = True
        Me.cbxSeverity.Location = New System.Drawing.Point(86, 39)
        Me.cbxSeverity.Name = "cbxSeverity"
        Me.cbxSeverity.Size = New System.Drawing.Size(125, 21)
        Me.cbxSeverity.TabIndex = 2
        '
        'lblContact
        '
        Me.lblContact.AutoSize = True
        Me.lblContact.Location = New System.Drawing.Point(14, 15)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(44, 13)
        Me.lblContact.TabIndex = 3
        Me.lblContact.Text = "Contact"
        '
        'lblApplication
        '
        Me.lblApplication.AutoSize = True
        Me.lblApplication.Location = New System.Drawing.Point(14, 69)
        Me.lblApplication.Name = "lblApplication"
        Me.lblApplication.Size = New System.Drawing.Size(59, 13)
        Me.lblApplication.TabIndex = 4
        Me.lblApplication.Text = "Application"
        '
        'cbxApplication
        '
        Me.cbxApplication.FormattingEnabled = True
        Me.cbxApplication.Location = New System.Drawing.Point(86, 66)
        Me.cbxApplication.Name = "cbxApplication"
        Me.cbxApplication.Size = New System.Drawing.Size(125, 21)
        Me.cbxApplication.TabIndex = 5
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(231, 15)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 7
        Me.lblDescription.Text = "Description"
        '
        'cbxStatus
        '
        Me.cbxStatus.FormattingEnabled = True
        Me.cbxStatus.Items.AddRange(New Object() {"High", "Medium", "Low"})
        Me.cbxStatus.Location = New System.Drawing.Point(86, 93)
        Me.cbxStatus.Name = "cbxStatus"
        Me.cbxStatus.Size = New System.Drawing.Size(125, 21)
        Me.cbxStatus.TabIndex = 9
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(14, 96)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 10
        Me.lblStatus.Text = "Status"
        '
        'cbxAssignedTo
        '
        Me.cbxAssignedTo.FormattingEnabled = True
        Me.cbxAssignedTo.Items.AddRange(New Object() {"High", "Medium", "Low"})
        Me.cbxAssignedTo.Location = New System.Drawing.Point(86, 120)
        Me.cbxAssignedTo.Name = "cbxAssignedTo"
        Me.cbxAssignedTo.Size = New System.Drawing.Size(125, 21)
        Me.cbxAssignedTo.TabIndex = 12
        '
        'lblAssign
        '
        Me.lblAssign.AutoSize = True
        Me.lblAssign.Location = New System.Drawing.Point(14, 123)
        Me.lblAssign.Name = "lblAssign"
        Me.lblAssign.Size = New System.Drawing.Size(66, 13)
        Me.lblAssign.TabIndex = 13
        Me.lblAssign.Text = "Assigned To"
        '
        'butCreate
        '
        Me.butCreate.Location = New System.Drawing.Point(263, 113)
        Me.butCreate.Name = "butCreate"
        Me.butCreate.Size = New System.Drawing.Size(75, 23)
        Me.butCreate.TabIndex = 14
        Me.butCreate.Text = "Create"
        Me.butCreate.UseVisualStyleBackColor = True
        '
        'butCancel
        '
        Me.butCancel.Location = New System.Drawing.Point(347, 113)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(75, 23)
        Me.butCancel.TabIndex = 15
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'rtbDescription
        '
        Me.rtbDescription.Location = New System.Drawing.Point(297, 12)
        Me.rtbDescription.Name = "rtbDescription"
        Me.rtbDescription.Size = New System.Drawing.Size(125, 75)
        Me.rtbDescription.TabIndex = 6
        Me.rtbDescription.Text = ""
        '
        'CreateTicket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(445, 150)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butCreate)
        Me.Controls.Add(Me.lblAssign)
        Me.Controls.Add(Me.cbxAssignedTo)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.cbxStatus)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.rtbDescription)
        Me.Controls.Add(Me.cbxApplication)
        Me.Controls.Add(Me.lblApplication)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.cbxSeverity)
        Me.Controls.Add(Me.lblSeverity)
        Me.Controls.Add(Me.cbxContact)
        Me.Name = "CreateTicket"
        Me.Text = "CreateTicket"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbxContact As System.Windows.Forms.ComboBox
    Friend WithEvents lblSeverity As System.Windows.Forms.Label
    Friend WithEvents cbxSeverity As System.Windows.Forms.ComboBox
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblApplication As System.Windows.Forms.Label
    Friend WithEvents cbxApplication As System.Windows.Forms.ComboBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents cbxStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cbxAssignedTo As System.Windows.Forms.ComboBox
    Friend WithEvents lblAssign As System.Windows.Forms.Label
    Friend WithEvents butCreate As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents rtbDescription As System.Windows.Forms.RichTextBox
End Class
