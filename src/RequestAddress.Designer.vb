<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RequestAddress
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Contact = New System.Windows.Forms.TextBox
        Me.Company = New System.Windows.Forms.TextBox
        Me.Add1 = New System.Windows.Forms.TextBox
        Me.Add2 = New System.Windows.Forms.TextBox
        Me.CityStZip = New System.Windows.Forms.TextBox
        Me.Ph1 = New System.Windows.Forms.TextBox
        Me.Qty = New System.Windows.Forms.TextBox
        Me.PartNumber = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(136, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Shipping Information"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Contact Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Company"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Address 1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Address 2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "City, State  Zip"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Phone"
        '
        'Contact
        '
        Me.Contact.Location = New System.Drawing.Point(110, 35)
        Me.Contact.Name = "Contact"
        Me.Contact.Size = New System.Drawing.Size(287, 20)
        Me.Contact.TabIndex = 7
        '
        'Company
        '
        Me.Company.Location = New System.Drawing.Point(110, 62)
        Me.Company.Name = "Company"
        Me.Company.Size = New System.Drawing.Size(287, 20)
        Me.Company.TabIndex = 8
        '
        'Add1
        '
        Me.Add1.Location = New System.Drawing.Point(110, 88)
        Me.Add1.Name = "Add1"
        Me.Add1.Size = New System.Drawing.Size(287, 20)
        Me.Add1.TabIndex = 9
        '
        'Add2
        '
        Me.Add2.Location = New System.Drawing.Point(110, 114)
        Me.Add2.Name = "Add2"
        Me.Add2.Size = New System.Drawing.Size(287, 20)
        Me.Add2.TabIndex = 10
        '
        'CityStZip
        '
        Me.CityStZip.Location = New System.Drawing.Point(110, 140)
        Me.CityStZip.Name = "CityStZip"
        Me.CityStZip.Size = New System.Drawing.Size(287, 20)
        Me.CityStZip.TabIndex = 11
        '
        'Ph1
        '
        Me.Ph1.Location = New System.Drawing.Point(110, 174)
        Me.Ph1.Name = "Ph1"
        Me.Ph1.Size = New System.Drawing.Size(287, 20)
        Me.Ph1.TabIndex = 12
        '
        'Qty
        '
        Me.Qty.Location = New System.Drawing.Point(23, 246)
        Me.Qty.Name = "Qty"
        Me.Qty.Size = New System.Drawing.Size(73, 20)
        Me.Qty.TabIndex = 14
        '
        'PartNumber
        '
        Me.PartNumber.Location = New System.Drawing.Point(110, 246)
        Me.PartNumber.Name = "PartNumber"
        Me.PartNumber.Size = New System.Drawing.Size(287, 20)
        Me.PartNumber.TabIndex = 15
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(23, 288)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(374, 36)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "Submit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 230)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Quantity"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(107, 230)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Part Number"
        '
        'RequestAddress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 342)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PartNumber)
        Me.Controls.Add(Me.Qty)
        Me.Controls.Add(Me.Ph1)
        Me.Controls.Add(Me.CityStZip)
        Me.Controls.Add(Me.Add2)
        Me.Controls.Add(Me.Add1)
        Me.Controls.Add(Me.Company)
        Me.Controls.Add(Me.Contact)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "RequestAddress"
        Me.Text = "RequestAddress"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Contact As System.Windows.Forms.TextBox
    Friend WithEvents Company As System.Windows.Forms.TextBox
    Friend WithEvents Add1 As System.Windows.Forms.TextBox
    Friend WithEvents Add2 As System.Windows.Forms.TextBox
    Friend WithEvents CityStZip As System.Windows.Forms.TextBox
    Friend WithEvents Ph1 As System.Windows.Forms.TextBox
    Friend WithEvents Qty As System.Windows.Forms.TextBox
    Friend WithEvents PartNumber As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
