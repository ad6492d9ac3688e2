<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDynSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDynSetting))
        Me.label7 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.label3 = New System.Windows.Forms.Label()
        Me.TxtPassWord = New System.Windows.Forms.TextBox()
        Me.TxtDomain = New System.Windows.Forms.TextBox()
        Me.TxtUserName = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.BtnUpdateDyn = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtUpdateDyn = New System.Windows.Forms.Label()
        Me.TxtAdressLoIp = New System.Windows.Forms.Label()
        Me.TxtAdressExIp = New System.Windows.Forms.Label()
        Me.Panel7.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.SuspendLayout
        '
        'label7
        '
        Me.label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label7.ForeColor = System.Drawing.Color.Black
        Me.label7.Location = New System.Drawing.Point(10, 98)
        Me.label7.Name = "label7"
        Me.label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label7.Size = New System.Drawing.Size(111, 25)
        Me.label7.TabIndex = 20
        Me.label7.Text = "Last Update IP:"
        Me.label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label6
        '
        Me.label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label6.ForeColor = System.Drawing.Color.Black
        Me.label6.Location = New System.Drawing.Point(10, 72)
        Me.label6.Name = "label6"
        Me.label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label6.Size = New System.Drawing.Size(111, 25)
        Me.label6.TabIndex = 17
        Me.label6.Text = "Address Dyndns IP :"
        Me.label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label5
        '
        Me.label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label5.ForeColor = System.Drawing.Color.Black
        Me.label5.Location = New System.Drawing.Point(10, 46)
        Me.label5.Name = "label5"
        Me.label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label5.Size = New System.Drawing.Size(111, 25)
        Me.label5.TabIndex = 16
        Me.label5.Text = "Address External IP :"
        Me.label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label2
        '
        Me.label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label2.ForeColor = System.Drawing.Color.Black
        Me.label2.Location = New System.Drawing.Point(10, 205)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(111, 25)
        Me.label2.TabIndex = 2
        Me.label2.Text = "User Password :"
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnEdit
        '
        Me.BtnEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.BtnEdit.Location = New System.Drawing.Point(323, 178)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(61, 79)
        Me.BtnEdit.TabIndex = 5
        Me.BtnEdit.Text = "Edit Account Dns"
        Me.BtnEdit.UseVisualStyleBackColor = true
        '
        'label3
        '
        Me.label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label3.ForeColor = System.Drawing.Color.Black
        Me.label3.Location = New System.Drawing.Point(10, 231)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(111, 25)
        Me.label3.TabIndex = 2
        Me.label3.Text = "Domain Name :"
        Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPassWord
        '
        Me.TxtPassWord.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtPassWord.Enabled = false
        Me.TxtPassWord.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtPassWord.ForeColor = System.Drawing.Color.Black
        Me.TxtPassWord.Location = New System.Drawing.Point(122, 205)
        Me.TxtPassWord.Name = "TxtPassWord"
        Me.TxtPassWord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassWord.Size = New System.Drawing.Size(201, 25)
        Me.TxtPassWord.TabIndex = 4
        Me.TxtPassWord.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDomain
        '
        Me.TxtDomain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtDomain.Enabled = false
        Me.TxtDomain.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtDomain.ForeColor = System.Drawing.Color.Black
        Me.TxtDomain.Location = New System.Drawing.Point(122, 231)
        Me.TxtDomain.Name = "TxtDomain"
        Me.TxtDomain.Size = New System.Drawing.Size(201, 25)
        Me.TxtDomain.TabIndex = 5
        Me.TxtDomain.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtUserName
        '
        Me.TxtUserName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtUserName.Enabled = false
        Me.TxtUserName.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtUserName.ForeColor = System.Drawing.Color.Black
        Me.TxtUserName.Location = New System.Drawing.Point(122, 179)
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtUserName.Size = New System.Drawing.Size(201, 25)
        Me.TxtUserName.TabIndex = 3
        Me.TxtUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'label1
        '
        Me.label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label1.ForeColor = System.Drawing.Color.Black
        Me.label1.Location = New System.Drawing.Point(10, 179)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(111, 25)
        Me.label1.TabIndex = 2
        Me.label1.Text = "User Name :"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnUpdateDyn
        '
        Me.BtnUpdateDyn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.BtnUpdateDyn.Location = New System.Drawing.Point(323, 45)
        Me.BtnUpdateDyn.Name = "BtnUpdateDyn"
        Me.BtnUpdateDyn.Size = New System.Drawing.Size(61, 79)
        Me.BtnUpdateDyn.TabIndex = 22
        Me.BtnUpdateDyn.Text = "Update IP Addrees"
        Me.BtnUpdateDyn.UseVisualStyleBackColor = true
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.Control
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Location = New System.Drawing.Point(10, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(374, 36)
        Me.Panel7.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(258, 20)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "External address information :"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Location = New System.Drawing.Point(10, 140)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(374, 36)
        Me.Panel1.TabIndex = 24
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(258, 20)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Account Dyndns information :"
        '
        'TxtUpdateDyn
        '
        Me.TxtUpdateDyn.BackColor = System.Drawing.Color.White
        Me.TxtUpdateDyn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtUpdateDyn.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtUpdateDyn.ForeColor = System.Drawing.Color.Green
        Me.TxtUpdateDyn.Location = New System.Drawing.Point(122, 98)
        Me.TxtUpdateDyn.Name = "TxtUpdateDyn"
        Me.TxtUpdateDyn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtUpdateDyn.Size = New System.Drawing.Size(201, 25)
        Me.TxtUpdateDyn.TabIndex = 27
        Me.TxtUpdateDyn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtAdressLoIp
        '
        Me.TxtAdressLoIp.BackColor = System.Drawing.Color.White
        Me.TxtAdressLoIp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAdressLoIp.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtAdressLoIp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TxtAdressLoIp.Location = New System.Drawing.Point(122, 72)
        Me.TxtAdressLoIp.Name = "TxtAdressLoIp"
        Me.TxtAdressLoIp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAdressLoIp.Size = New System.Drawing.Size(201, 25)
        Me.TxtAdressLoIp.TabIndex = 26
        Me.TxtAdressLoIp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtAdressExIp
        '
        Me.TxtAdressExIp.BackColor = System.Drawing.Color.White
        Me.TxtAdressExIp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAdressExIp.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtAdressExIp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TxtAdressExIp.Location = New System.Drawing.Point(122, 46)
        Me.TxtAdressExIp.Name = "TxtAdressExIp"
        Me.TxtAdressExIp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAdressExIp.Size = New System.Drawing.Size(201, 25)
        Me.TxtAdressExIp.TabIndex = 25
        Me.TxtAdressExIp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmDynSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.ClientSize = New System.Drawing.Size(393, 266)
        Me.Controls.Add(Me.TxtUpdateDyn)
        Me.Controls.Add(Me.TxtAdressLoIp)
        Me.Controls.Add(Me.TxtAdressExIp)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.BtnUpdateDyn)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.TxtUserName)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.TxtDomain)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.TxtPassWord)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "FrmDynSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dyn Setting"
        Me.Panel7.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Private WithEvents label7 As Label
    Private WithEvents label6 As Label
    Private WithEvents label5 As Label
    Private WithEvents label2 As Label
    Private WithEvents BtnEdit As Button
    Private WithEvents label3 As Label
    Private WithEvents TxtPassWord As TextBox
    Private WithEvents TxtDomain As TextBox
    Private WithEvents TxtUserName As TextBox
    Private WithEvents label1 As Label
    Private WithEvents BtnUpdateDyn As Button
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Private WithEvents TxtUpdateDyn As Label
    Private WithEvents TxtAdressLoIp As Label
    Private WithEvents TxtAdressExIp As Label
End Class
