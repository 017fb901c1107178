<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class listForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.contentText = New System.Windows.Forms.TextBox
        Me.emojiButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'contentText
        '
        Me.contentText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentText.Multiline = True
        Me.contentText.Name = "contentText"
        Me.contentText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.contentText.TabIndex = 0
        '
        'emojiButton
        '
        Me.emojiButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.emojiButton.Name = "emojiButton"
        Me.emojiButton.TabIndex = 1
        Me.emojiButton.Text = "絵文字"
        Me.emojiButton.UseVisualStyleBackColor = True
        '
        'listForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 300)
        Me.Controls.Add(Me.contentText)
        Me.Controls.Add(Me.emojiButton)
        Me.Name = "listForm"
        Me.Text = "Mymixi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents contentText As System.Windows.Forms.TextBox
    Friend WithEvents emojiButton As System.Windows.Forms.Button
End Class
