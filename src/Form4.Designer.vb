<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.DGW1 = New System.Windows.Forms.DataGridView
        Me.Obj = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Drop = New System.Windows.Forms.DataGridViewCheckBoxColumn
        CType(Me.DGW1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGW1
        '
        Me.DGW1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGW1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Obj, Me.Drop})
        Me.DGW1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGW1.Location = New System.Drawing.Point(0, 0)
        Me.DGW1.Name = "DGW1"
        Me.DGW1.Size = New System.Drawing.Size(292, 544)
        Me.DGW1.TabIndex = 0
        '
        'Obj
        '
        Me.Obj.HeaderText = "Обьект"
        Me.Obj.Name = "Obj"
        Me.Obj.ReadOnly = True
        Me.Obj.Width = 150
        '
        'Drop
        '
        Me.Drop.HeaderText = "Drop"
        Me.Drop.Name = "Drop"
        Me.Drop.ReadOnly = True
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 544)
        Me.Controls.Add(Me.DGW1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form4"
        Me.Text = "DROP поддерживается для:"
        CType(Me.DGW1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGW1 As System.Windows.Forms.DataGridView
    Friend WithEvents Obj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Drop As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
