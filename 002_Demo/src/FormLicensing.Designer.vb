<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLicensing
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
        Me.ctlClose = New System.Windows.Forms.Button
        Me.ctlUrlSales = New System.Windows.Forms.LinkLabel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ctlUrlOrder = New System.Windows.Forms.LinkLabel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ctlMailSupport = New System.Windows.Forms.LinkLabel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ctlUrlSupport = New System.Windows.Forms.LinkLabel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ctlRegister = New System.Windows.Forms.Button
        Me.ctlExpirationDate = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ctlVersion = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctlClose
        '
        Me.ctlClose.Location = New System.Drawing.Point(404, 293)
        Me.ctlClose.Name = "ctlClose"
        Me.ctlClose.Size = New System.Drawing.Size(100, 24)
        Me.ctlClose.TabIndex = 22
        Me.ctlClose.Text = "Close"
        '
        'ctlUrlSales
        '
        Me.ctlUrlSales.Location = New System.Drawing.Point(368, 257)
        Me.ctlUrlSales.Name = "ctlUrlSales"
        Me.ctlUrlSales.Size = New System.Drawing.Size(148, 16)
        Me.ctlUrlSales.TabIndex = 21
        Me.ctlUrlSales.TabStop = True
        Me.ctlUrlSales.Text = "www.toolkit-vendor.example/sales"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(40, 257)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(340, 16)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "For more information about licensing and pricing, please click here:"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(40, 241)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(428, 16)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "After purchase, you will receive a license certificate (including serial key) via" & _
            " e-mail."
        '
        'ctlUrlOrder
        '
        Me.ctlUrlOrder.Location = New System.Drawing.Point(320, 225)
        Me.ctlUrlOrder.Name = "ctlUrlOrder"
        Me.ctlUrlOrder.Size = New System.Drawing.Size(176, 16)
        Me.ctlUrlOrder.TabIndex = 18
        Me.ctlUrlOrder.TabStop = True
        Me.ctlUrlOrder.Text = "www.toolkit-vendor.example/sales/order"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(40, 225)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(292, 16)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "You can purchase the product through the following URL:"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 201)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "How to buy"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Location = New System.Drawing.Point(84, 205)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(432, 4)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "GroupBox5"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(-34, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Registration"
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(34, 76)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(304, 4)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "GroupBox2"
        '
        'ctlMailSupport
        '
        Me.ctlMailSupport.Location = New System.Drawing.Point(256, 169)
        Me.ctlMailSupport.Name = "ctlMailSupport"
        Me.ctlMailSupport.Size = New System.Drawing.Size(140, 16)
        Me.ctlMailSupport.TabIndex = 14
        Me.ctlMailSupport.TabStop = True
        Me.ctlMailSupport.Text = "support@toolkit-vendor.example"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(40, 169)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(228, 16)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "To contact support, please send an e-mail to"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(40, 153)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(304, 16)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Here you find the Knowledge Base, documents and forum."
        '
        'ctlUrlSupport
        '
        Me.ctlUrlSupport.Location = New System.Drawing.Point(188, 137)
        Me.ctlUrlSupport.Name = "ctlUrlSupport"
        Me.ctlUrlSupport.Size = New System.Drawing.Size(212, 16)
        Me.ctlUrlSupport.TabIndex = 11
        Me.ctlUrlSupport.TabStop = True
        Me.ctlUrlSupport.Text = "www.toolkit-vendor.example/support/axscript"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(40, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 16)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "For online support, please visit"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Product Support"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(104, 117)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(412, 4)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(-34, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Registration"
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(34, 76)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(304, 4)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "GroupBox2"
        '
        'ctlRegister
        '
        Me.ctlRegister.Location = New System.Drawing.Point(404, 73)
        Me.ctlRegister.Name = "ctlRegister"
        Me.ctlRegister.Size = New System.Drawing.Size(100, 24)
        Me.ctlRegister.TabIndex = 7
        Me.ctlRegister.Text = "Enter serial key..."
        '
        'ctlExpirationDate
        '
        Me.ctlExpirationDate.Location = New System.Drawing.Point(144, 73)
        Me.ctlExpirationDate.Name = "ctlExpirationDate"
        Me.ctlExpirationDate.ReadOnly = True
        Me.ctlExpirationDate.Size = New System.Drawing.Size(244, 20)
        Me.ctlExpirationDate.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(40, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Expiration Date:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(272, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Copyright (C) 1999-2009, Example Toolkit Vendor B.V."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Registration"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(80, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(436, 4)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(-34, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Registration"
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(34, 76)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 4)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'ctlVersion
        '
        Me.ctlVersion.Location = New System.Drawing.Point(168, 9)
        Me.ctlVersion.Name = "ctlVersion"
        Me.ctlVersion.Size = New System.Drawing.Size(127, 16)
        Me.ctlVersion.TabIndex = 1
        Me.ctlVersion.Text = "<version>"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ActiveXperts Scripting Toolkit:"
        '
        'FormLicensing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 332)
        Me.Controls.Add(Me.ctlClose)
        Me.Controls.Add(Me.ctlUrlSales)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ctlUrlOrder)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.ctlMailSupport)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ctlUrlSupport)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ctlRegister)
        Me.Controls.Add(Me.ctlExpirationDate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ctlVersion)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLicensing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Licensing"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ctlClose As System.Windows.Forms.Button
    Friend WithEvents ctlUrlSales As System.Windows.Forms.LinkLabel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ctlUrlOrder As System.Windows.Forms.LinkLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ctlMailSupport As System.Windows.Forms.LinkLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ctlUrlSupport As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ctlRegister As System.Windows.Forms.Button
    Friend WithEvents ctlExpirationDate As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ctlVersion As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
