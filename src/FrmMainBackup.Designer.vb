<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMainBackup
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
        Me.BtnServer = New System.Windows.Forms.Button()
        Me.BtnDataBase = New System.Windows.Forms.Button()
        Me.BtnEmail = New System.Windows.Forms.Button()
        Me.BtnDyn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnServer
        '
        Me.BtnServer.Location = New System.Drawing.Point(12, 12)
        Me.BtnServer.Name = "BtnServer"
        Me.BtnServer.Size = New System.Drawing.Size(120, 23)
        Me.BtnServer.TabIndex = 0
        Me.BtnServer.Text = "Connect Sql Server"
        Me.BtnServer.UseVisualStyleBackColor = True
        '
        'BtnDataBase
        '
        Me.BtnDataBase.Location = New System.Drawing.Point(138, 12)
        Me.BtnDataBase.Name = "BtnDataBase"
        Me.BtnDataBase.Size = New System.Drawing.Size(120, 23)
        Me.BtnDataBase.TabIndex = 1
        Me.BtnDataBase.Text = "Select Databases"
        Me.BtnDataBase.UseVisualStyleBackColor = True
        '
        'BtnEmail
        '
        Me.BtnEmail.Location = New System.Drawing.Point(12, 41)
        Me.BtnEmail.Name = "BtnEmail"
        Me.BtnEmail.Size = New System.Drawing.Size(120, 23)
        Me.BtnEmail.TabIndex = 2
        Me.BtnEmail.Text = "Email"
        Me.BtnEmail.UseVisualStyleBackColor = True
        '
        'BtnDyn
        '
        Me.BtnDyn.Location = New System.Drawing.Point(138, 41)
        Me.BtnDyn.Name = "BtnDyn"
        Me.BtnDyn.Size = New System.Drawing.Size(120, 23)
        Me.BtnDyn.TabIndex = 3
        Me.BtnDyn.Text = "Dyn Setting"
        Me.BtnDyn.UseVisualStyleBackColor = True
        '
        'FrmMainBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(270, 76)
        Me.Controls.Add(Me.BtnServer)
        Me.Controls.Add(Me.BtnDataBase)
        Me.Controls.Add(Me.BtnEmail)
        Me.Controls.Add(Me.BtnDyn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FrmMainBackup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EvneTor"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnServer As System.Windows.Forms.Button
    Friend WithEvents BtnDataBase As System.Windows.Forms.Button
    Friend WithEvents BtnEmail As System.Windows.Forms.Button
    Friend WithEvents BtnDyn As System.Windows.Forms.Button
End Class
