<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StatusDisplay = New System.Windows.Forms.StatusStrip
        Me.TermNameStatusDisplay = New System.Windows.Forms.ToolStripStatusLabel
        Me.MessageStatusDisplay = New System.Windows.Forms.ToolStripStatusLabel
        Me.DateStatusDisplay = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusDisplay
        '
        Me.StatusDisplay.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TermNameStatusDisplay, Me.MessageStatusDisplay, Me.DateStatusDisplay})
        Me.StatusDisplay.Location = New System.Drawing.Point(0, 244)
        Me.StatusDisplay.Name = "StatusDisplay"
        Me.StatusDisplay.Size = New System.Drawing.Size(292, 22)
        Me.StatusDisplay.TabIndex = 0
        Me.StatusDisplay.Text = "StatusStrip1"
        '
        'TermNameStatusDisplay
        '
        Me.TermNameStatusDisplay.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TermNameStatusDisplay.Name = "TermNameStatusDisplay"
        Me.TermNameStatusDisplay.Size = New System.Drawing.Size(64, 17)
        Me.TermNameStatusDisplay.Text = "TermName"
        '
        'MessageStatusDisplay
        '
        Me.MessageStatusDisplay.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.MessageStatusDisplay.Name = "MessageStatusDisplay"
        Me.MessageStatusDisplay.Size = New System.Drawing.Size(180, 17)
        Me.MessageStatusDisplay.Spring = True
        Me.MessageStatusDisplay.Text = "Message"
        Me.MessageStatusDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateStatusDisplay
        '
        Me.DateStatusDisplay.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.DateStatusDisplay.Name = "DateStatusDisplay"
        Me.DateStatusDisplay.Size = New System.Drawing.Size(33, 17)
        Me.DateStatusDisplay.Text = "Date"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.StatusDisplay)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.StatusDisplay.ResumeLayout(False)
        Me.StatusDisplay.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusDisplay As System.Windows.Forms.StatusStrip
    Friend WithEvents TermNameStatusDisplay As System.Windows.Forms.ToolStripStatusLabel
    Protected WithEvents MessageStatusDisplay As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DateStatusDisplay As System.Windows.Forms.ToolStripStatusLabel

End Class
