Partial Class staffCus
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents gbCustomer As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents dgCustomer As System.Windows.Forms.DataGrid
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents btnaddRow As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.gbCustomer = New System.Windows.Forms.GroupBox
        Me.btnaddRow = New System.Windows.Forms.Button
        Me.dgCustomer = New System.Windows.Forms.DataGrid
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtResult = New System.Windows.Forms.TextBox
        Me.gbCustomer.SuspendLayout()
        CType(Me.dgCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbCustomer
        '
        Me.gbCustomer.Controls.Add(Me.btnaddRow)
        Me.gbCustomer.Controls.Add(Me.dgCustomer)
        Me.gbCustomer.Controls.Add(Me.btnSave)
        Me.gbCustomer.Controls.Add(Me.txtResult)
        Me.gbCustomer.Location = New System.Drawing.Point(16, 16)
        Me.gbCustomer.Name = "gbCustomer"
        Me.gbCustomer.Size = New System.Drawing.Size(408, 352)
        Me.gbCustomer.TabIndex = 12
        Me.gbCustomer.TabStop = False
        Me.gbCustomer.Text = "Member Club"
        '
        'btnaddRow
        '
        Me.btnaddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnaddRow.Location = New System.Drawing.Point(280, 16)
        Me.btnaddRow.Name = "btnaddRow"
        Me.btnaddRow.Size = New System.Drawing.Size(112, 40)
        Me.btnaddRow.TabIndex = 1
        Me.btnaddRow.Text = "Add new customer"
        '
        'dgCustomer
        '
        Me.dgCustomer.BackgroundColor = System.Drawing.Color.Lime
        Me.dgCustomer.DataMember = ""
        Me.dgCustomer.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgCustomer.Location = New System.Drawing.Point(16, 64)
        Me.dgCustomer.Name = "dgCustomer"
        Me.dgCustomer.Size = New System.Drawing.Size(376, 224)
        Me.dgCustomer.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Green
        Me.btnSave.Location = New System.Drawing.Point(296, 304)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 24)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        '
        'txtResult
        '
        Me.txtResult.Location = New System.Drawing.Point(24, 304)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.Size = New System.Drawing.Size(256, 22)
        Me.txtResult.TabIndex = 3
        Me.txtResult.Text = ""
        '
        'staffCus
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.LightGreen
        Me.ClientSize = New System.Drawing.Size(448, 389)
        Me.Controls.Add(Me.gbCustomer)
        Me.Name = "staffCus"
        Me.Text = "Manage member club"
        Me.gbCustomer.ResumeLayout(False)
        CType(Me.dgCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
