Partial Class staffDel

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbAddDel As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents txtDel As System.Windows.Forms.TextBox
    Friend WithEvents dgDel As System.Windows.Forms.DataGrid
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lbDel As System.Windows.Forms.ListBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.gbAddDel = New System.Windows.Forms.GroupBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.txtDel = New System.Windows.Forms.TextBox()
        Me.lbDel = New System.Windows.Forms.ListBox()
        Me.dgDel = New System.Windows.Forms.DataGrid()
        Me.gbAddDel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgDel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbAddDel
        '
        Me.gbAddDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.gbAddDel.Controls.Add(Me.btnSave)
        Me.gbAddDel.Controls.Add(Me.GroupBox1)
        Me.gbAddDel.Controls.Add(Me.lbDel)
        Me.gbAddDel.Controls.Add(Me.dgDel)
        Me.gbAddDel.Location = New System.Drawing.Point(16, 16)
        Me.gbAddDel.Name = "gbAddDel"
        Me.gbAddDel.Size = New System.Drawing.Size(408, 400)
        Me.gbAddDel.TabIndex = 13
        Me.gbAddDel.TabStop = False
        Me.gbAddDel.Text = "Del"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSave.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnSave.Location = New System.Drawing.Point(296, 272)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 24)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnDel)
        Me.GroupBox1.Controls.Add(Me.lbl3)
        Me.GroupBox1.Controls.Add(Me.txtDel)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 256)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 48)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'btnDel
        '
        Me.btnDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDel.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnDel.Location = New System.Drawing.Point(8, 16)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(88, 24)
        Me.btnDel.TabIndex = 1
        Me.btnDel.Text = "Del"
        '
        'lbl3
        '
        Me.lbl3.Font = New System.Drawing.Font("PMingLiU", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbl3.Location = New System.Drawing.Point(104, 16)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(80, 16)
        Me.lbl3.TabIndex = 5
        Me.lbl3.Text = "Enter Code:"
        '
        'txtDel
        '
        Me.txtDel.Location = New System.Drawing.Point(184, 16)
        Me.txtDel.Name = "txtDel"
        Me.txtDel.Size = New System.Drawing.Size(56, 22)
        Me.txtDel.TabIndex = 4
        Me.txtDel.Text = ""
        '
        'lbDel
        '
        Me.lbDel.BackColor = System.Drawing.Color.Black
        Me.lbDel.ForeColor = System.Drawing.Color.White
        Me.lbDel.ItemHeight = 12
        Me.lbDel.Location = New System.Drawing.Point(24, 312)
        Me.lbDel.Name = "lbDel"
        Me.lbDel.Size = New System.Drawing.Size(360, 64)
        Me.lbDel.TabIndex = 3
        '
        'dgDel
        '
        Me.dgDel.AlternatingBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgDel.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgDel.CaptionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgDel.DataMember = ""
        Me.dgDel.GridLineColor = System.Drawing.Color.Pink
        Me.dgDel.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgDel.Location = New System.Drawing.Point(24, 32)
        Me.dgDel.Name = "dgDel"
        Me.dgDel.ParentRowsBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgDel.Size = New System.Drawing.Size(368, 224)
        Me.dgDel.TabIndex = 2
        '
        'staffDel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(448, 429)
        Me.Controls.Add(Me.gbAddDel)
        Me.Name = "staffDel"
        Me.Text = "Delete movie"
        Me.gbAddDel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgDel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
