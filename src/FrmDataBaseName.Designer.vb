<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDataBaseName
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDataBaseName))
        Me.BtnSaveCon = New System.Windows.Forms.Button()
        Me.BtnSelect = New System.Windows.Forms.Button()
        Me.ChDataBase = New System.Windows.Forms.CheckedListBox()
        Me.SuspendLayout()
        '
        'BtnSaveCon
        '
        Me.BtnSaveCon.Location = New System.Drawing.Point(142, 263)
        Me.BtnSaveCon.Name = "BtnSaveCon"
        Me.BtnSaveCon.Size = New System.Drawing.Size(94, 23)
        Me.BtnSaveCon.TabIndex = 10
        Me.BtnSaveCon.Text = "Save | Close"
        Me.BtnSaveCon.UseVisualStyleBackColor = True
        '
        'BtnSelect
        '
        Me.BtnSelect.Location = New System.Drawing.Point(42, 263)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(101, 23)
        Me.BtnSelect.TabIndex = 9
        Me.BtnSelect.Text = "Select All Data"
        Me.BtnSelect.UseVisualStyleBackColor = True
        '
        'ChDataBase
        '
        Me.ChDataBase.FormattingEnabled = True
        Me.ChDataBase.Location = New System.Drawing.Point(42, 13)
        Me.ChDataBase.Name = "ChDataBase"
        Me.ChDataBase.Size = New System.Drawing.Size(193, 244)
        Me.ChDataBase.TabIndex = 11
        '
        'FrmDataBaseName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(278, 298)
        Me.Controls.Add(Me.ChDataBase)
        Me.Controls.Add(Me.BtnSaveCon)
        Me.Controls.Add(Me.BtnSelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDataBaseName"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Databases"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnSaveCon As System.Windows.Forms.Button
    Friend WithEvents BtnSelect As System.Windows.Forms.Button
    Friend WithEvents ChDataBase As System.Windows.Forms.CheckedListBox
End Class
