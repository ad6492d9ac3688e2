<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEmail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEmail))
        Me.TxtNameEmial = New System.Windows.Forms.TextBox()
        Me.BtnSaveCon = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TxtNameEmial
        '
        Me.TxtNameEmial.BackColor = System.Drawing.Color.White
        Me.TxtNameEmial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNameEmial.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TxtNameEmial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtNameEmial.Location = New System.Drawing.Point(98, 20)
        Me.TxtNameEmial.Name = "TxtNameEmial"
        Me.TxtNameEmial.Size = New System.Drawing.Size(192, 25)
        Me.TxtNameEmial.TabIndex = 0
        Me.TxtNameEmial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSaveCon
        '
        Me.BtnSaveCon.Location = New System.Drawing.Point(291, 19)
        Me.BtnSaveCon.Name = "BtnSaveCon"
        Me.BtnSaveCon.Size = New System.Drawing.Size(94, 27)
        Me.BtnSaveCon.TabIndex = 10
        Me.BtnSaveCon.Text = "Save | Close"
        Me.BtnSaveCon.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(5, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 25)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Email Name :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(391, 65)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtNameEmial)
        Me.Controls.Add(Me.BtnSaveCon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send Information Backup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtNameEmial As System.Windows.Forms.TextBox
    Friend WithEvents BtnSaveCon As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
