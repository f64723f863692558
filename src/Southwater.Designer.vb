<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Southwater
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
        Me.tbxCompanyName = New System.Windows.Forms.TextBox()
        Me.tbxPostal = New System.Windows.Forms.TextBox()
        Me.tbxPhone = New System.Windows.Forms.TextBox()
        Me.tbxCity = New System.Windows.Forms.TextBox()
        Me.tbxAddress = New System.Windows.Forms.TextBox()
        Me.cbxCountry = New System.Windows.Forms.ComboBox()
        Me.cbxState = New System.Windows.Forms.ComboBox()
        Me.lblSupplierId = New System.Windows.Forms.Label()
        Me.lblState = New System.Windows.Forms.Label()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.lblPostal = New System.Windows.Forms.Label()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.lblSupplierIdOut = New System.Windows.Forms.Label()
        Me.butAddNew = New System.Windows.Forms.Button()
        Me.butSaveNew = New System.Windows.Forms.Button()
        Me.butUpdate = New System.Windows.Forms.Button()
        Me.Delete = New System.Windows.Forms.Button()
        Me.lbxSuppliers = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'tbxCompanyName
        '
        Me.tbxCompanyName.Location = New System.Drawing.Point(94, 94)
        Me.tbxCompanyName.Name = "tbxCompanyName"
        Me.tbxCompanyName.Size = New System.Drawing.Size(121, 20)
        Me.tbxCompanyName.TabIndex = 0
        '
        'tbxPostal
        '
        Me.tbxPostal.Location = New System.Drawing.Point(94, 172)
        Me.tbxPostal.Name = "tbxPostal"
        Me.tbxPostal.Size = New System.Drawing.Size(121, 20)
        Me.tbxPostal.TabIndex = 1
        '
        'tbxPhone
        '
        Me.tbxPhone.Location = New System.Drawing.Point(94, 198)
        Me.tbxPhone.Name = "tbxPhone"
        Me.tbxPhone.Size = New System.Drawing.Size(121, 20)
        Me.tbxPhone.TabIndex = 2
        '
        'tbxCity
        '
        Me.tbxCity.Location = New System.Drawing.Point(94, 146)
        Me.tbxCity.Name = "tbxCity"
        Me.tbxCity.Size = New System.Drawing.Size(121, 20)
        Me.tbxCity.TabIndex = 3
        '
        'tbxAddress
        '
        Me.tbxAddress.Location = New System.Drawing.Point(94, 120)
        Me.tbxAddress.Name = "tbxAddress"
        Me.tbxAddress.Size = New System.Drawing.Size(121, 20)
        Me.tbxAddress.TabIndex = 4
        '
        'cbxCountry
        '
        Me.cbxCountry.FormattingEnabled = True
        Me.cbxCountry.Location = New System.Drawing.Point(94, 67)
        Me.cbxCountry.Name = "cbxCountry"
        Me.cbxCountry.Size = New System.Drawing.Size(121, 21)
        Me.cbxCountry.TabIndex = 5
        '
        'cbxState
        '
        Me.cbxState.FormattingEnabled = True
        Me.cbxState.Location = New System.Drawing.Point(94, 40)
        Me.cbxState.Name = "cbxState"
        Me.cbxState.Size = New System.Drawing.Size(121, 21)
        Me.cbxState.TabIndex = 6
        '
        'lblSupplierId
        '
        Me.lblSupplierId.AutoSize = True
        Me.lblSupplierId.Location = New System.Drawing.Point(32, 19)
        Me.lblSupplierId.Name = "lblSupplierId"
        Me.lblSupplierId.Size = New System.Drawing.Size(57, 13)
        Me.lblSupplierId.TabIndex = 7
        Me.lblSupplierId.Text = "Supplier Id"
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(53, 43)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(32, 13)
        Me.lblState.TabIndex = 8
        Me.lblState.Text = "State"
        '
        'lblCountry
        '
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Location = New System.Drawing.Point(42, 70)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(43, 13)
        Me.lblCountry.TabIndex = 9
        Me.lblCountry.Text = "Country"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.AutoSize = True
        Me.lblCompanyName.Location = New System.Drawing.Point(3, 97)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(82, 13)
        Me.lblCompanyName.TabIndex = 10
        Me.lblCompanyName.Text = "Company Name"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(40, 123)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(45, 13)
        Me.lblAddress.TabIndex = 11
        Me.lblAddress.Text = "Address"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(61, 149)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(24, 13)
        Me.lblCity.TabIndex = 12
        Me.lblCity.Text = "City"
        '
        'lblPostal
        '
        Me.lblPostal.AutoSize = True
        Me.lblPostal.Location = New System.Drawing.Point(50, 175)
        Me.lblPostal.Name = "lblPostal"
        Me.lblPostal.Size = New System.Drawing.Size(36, 13)
        Me.lblPostal.TabIndex = 13
        Me.lblPostal.Text = "Postal"
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Location = New System.Drawing.Point(47, 201)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(38, 13)
        Me.lblPhone.TabIndex = 14
        Me.lblPhone.Text = "Phone"
        '
        'lblSupplierIdOut
        '
        Me.lblSupplierIdOut.AutoSize = True
        Me.lblSupplierIdOut.Location = New System.Drawing.Point(95, 19)
        Me.lblSupplierIdOut.Name = "lblSupplierIdOut"
        Me.lblSupplierIdOut.Size = New System.Drawing.Size(0, 13)
        Me.lblSupplierIdOut.TabIndex = 15
        '
        'butAddNew
        '
        Me.butAddNew.Location = New System.Drawing.Point(43, 243)
        Me.butAddNew.Name = "butAddNew"
        Me.butAddNew.Size = New System.Drawing.Size(75, 23)
        Me.butAddNew.TabIndex = 16
        Me.butAddNew.Text = "Add New"
        Me.butAddNew.UseVisualStyleBackColor = True
        '
        'butSaveNew
        '
        Me.butSaveNew.Location = New System.Drawing.Point(130, 243)
        Me.butSaveNew.Name = "butSaveNew"
        Me.butSaveNew.Size = New System.Drawing.Size(75, 23)
        Me.butSaveNew.TabIndex = 17
        Me.butSaveNew.Text = "Save New"
        Me.butSaveNew.UseVisualStyleBackColor = True
        '
        'butUpdate
        '
        Me.butUpdate.Location = New System.Drawing.Point(217, 243)
        Me.butUpdate.Name = "butUpdate"
        Me.butUpdate.Size = New System.Drawing.Size(75, 23)
        Me.butUpdate.TabIndex = 18
        Me.butUpdate.Text = "Update"
        Me.butUpdate.UseVisualStyleBackColor = True
        '
        'Delete
        '
        Me.Delete.Location = New System.Drawing.Point(304, 243)
        Me.Delete.Name = "Delete"
        Me.Delete.Size = New System.Drawing.Size(75, 23)
        Me.Delete.TabIndex = 19
        Me.Delete.Text = "Delete"
        Me.Delete.UseVisualStyleBackColor = True
        '
        'lbxSuppliers
        '
        Me.lbxSuppliers.FormattingEnabled = True
        Me.lbxSuppliers.Location = New System.Drawing.Point(260, 40)
        Me.lbxSuppliers.Name = "lbxSuppliers"
        Me.lbxSuppliers.Size = New System.Drawing.Size(257, 186)
        Me.lbxSuppliers.TabIndex = 20
        '
        'Southwater
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 279)
        Me.Controls.Add(Me.lbxSuppliers)
        Me.Controls.Add(Me.Delete)
        Me.Controls.Add(Me.butUpdate)
        Me.Controls.Add(Me.butSaveNew)
        Me.Controls.Add(Me.butAddNew)
        Me.Controls.Add(Me.lblSupplierIdOut)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.lblPostal)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.lblCompanyName)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.lblSupplierId)
        Me.Controls.Add(Me.cbxState)
        Me.Controls.Add(Me.cbxCountry)
        Me.Controls.Add(Me.tbxAddress)
        Me.Controls.Add(Me.tbxCity)
        Me.Controls.Add(Me.tbxPhone)
        Me.Controls.Add(Me.tbxPostal)
        Me.Controls.Add(Me.tbxCompanyName)
        Me.Name = "Southwater"
        Me.Text = "South Water"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbxCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents tbxPostal As System.Windows.Forms.TextBox
    Friend WithEvents tbxPhone As System.Windows.Forms.TextBox
    Friend WithEvents tbxCity As System.Windows.Forms.TextBox
    Friend WithEvents tbxAddress As System.Windows.Forms.TextBox
    Friend WithEvents cbxCountry As System.Windows.Forms.ComboBox
    Friend WithEvents cbxState As System.Windows.Forms.ComboBox
    Friend WithEvents lblSupplierId As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblPostal As System.Windows.Forms.Label
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents lblSupplierIdOut As System.Windows.Forms.Label
    Friend WithEvents butAddNew As System.Windows.Forms.Button
    Friend WithEvents butSaveNew As System.Windows.Forms.Button
    Friend WithEvents butUpdate As System.Windows.Forms.Button
    Friend WithEvents Delete As System.Windows.Forms.Button
    Friend WithEvents lbxSuppliers As System.Windows.Forms.ListBox

End Class
