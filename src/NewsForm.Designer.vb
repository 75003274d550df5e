<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewsForm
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
        Me.newsBox = New System.Windows.Forms.TextBox()
        Me.statusWindow = New System.Windows.Forms.Label()
        Me.seenState = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'newsBox
        '
        Me.newsBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.newsBox.Multiline = True
        Me.newsBox.Name = "newsBox"
        Me.newsBox.ReadOnly = True
        Me.newsBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.newsBox.TabIndex = 0
        '
        'statusWindow
        '
        Me.statusWindow.Name = "statusWindow"
        Me.statusWindow.Text = "closed"
        Me.statusWindow.Visible = False
        '
        'seenState
        '
        Me.seenState.Name = "seenState"
        Me.seenState.Text = "unseen"
        Me.seenState.Visible = False
        '
        'NewsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 200)
        Me.Controls.Add(Me.newsBox)
        Me.Controls.Add(Me.statusWindow)
        Me.Controls.Add(Me.seenState)
        Me.Name = "NewsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "getPageHTML - News."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents newsBox As TextBox
    Friend WithEvents statusWindow As Label
    Friend WithEvents seenState As Label
End Class
