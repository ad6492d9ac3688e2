<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLoginServer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLoginServer))
        Me.BtnTstCon = New System.Windows.Forms.Button()
        Me.BtnSaveCon = New System.Windows.Forms.Button()
        Me.TxtNameServer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnTstCon
        '
        Me.BtnTstCon.Location = New System.Drawing.Point(109, 50)
        Me.BtnTstCon.Name = "BtnTstCon"
        Me.BtnTstCon.Size = New System.Drawing.Size(108, 23)
        Me.BtnTstCon.TabIndex = 7
        Me.BtnTstCon.Text = "Test Connection"
        Me.BtnTstCon.UseVisualStyleBackColor = True
        '
        'BtnSaveCon
        '
        Me.BtnSaveCon.Enabled = False
        Me.BtnSaveCon.Location = New System.Drawing.Point(216, 50)
        Me.BtnSaveCon.Name = "BtnSaveCon"
        Me.BtnSaveCon.Size = New System.Drawing.Size(94, 23)
        Me.BtnSaveCon.TabIndex = 8
        Me.BtnSaveCon.Text = "Save | Close"
        Me.BtnSaveCon.UseVisualStyleBackColor = True
        '
        'TxtNameServer
        '
        Me.TxtNameServer.BackColor = System.Drawing.Color.White
        Me.TxtNameServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNameServer.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TxtNameServer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtNameServer.Location = New System.Drawing.Point(110, 19)
        Me.TxtNameServer.Name = "TxtNameServer"
        Me.TxtNameServer.Size = New System.Drawing.Size(199, 25)
        Me.TxtNameServer.TabIndex = 0
        Me.TxtNameServer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(17, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 25)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Server Name :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmLoginServer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(326, 93)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtNameServer)
        Me.Controls.Add(Me.BtnSaveCon)
        Me.Controls.Add(Me.BtnTstCon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLoginServer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Connect Sql Server"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnTstCon As System.Windows.Forms.Button
    Friend WithEvents BtnSaveCon As System.Windows.Forms.Button
    Friend WithEvents TxtNameServer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
