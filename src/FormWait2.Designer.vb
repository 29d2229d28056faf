<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWait2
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormWait2))
        Me.PictureBoxSizeChange = New System.Windows.Forms.PictureBox()
        Me.TextBoxMessage = New System.Windows.Forms.TextBox()
        Me.LabelRemainingTime = New System.Windows.Forms.Label()
        Me.TextBoxComment = New System.Windows.Forms.TextBox()
        Me.Timer1Sec = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBoxSizeChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxSizeChange
        '
        Me.PictureBoxSizeChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxSizeChange.Enabled = False
        Me.PictureBoxSizeChange.Image = CType(resources.GetObject("PictureBoxSizeChange.Image"), System.Drawing.Image)
        Me.PictureBoxSizeChange.Location = New System.Drawing.Point(292, 86)
        Me.PictureBoxSizeChange.Name = "PictureBoxSizeChange"
        Me.PictureBoxSizeChange.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSizeChange.TabIndex = 34
        Me.PictureBoxSizeChange.TabStop = False
        '
        'TextBoxMessage
        '
        Me.TextBoxMessage.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMessage.Location = New System.Drawing.Point(23, 46)
        Me.TextBoxMessage.Multiline = True
        Me.TextBoxMessage.Name = "TextBoxMessage"
        Me.TextBoxMessage.Size = New System.Drawing.Size(209, 20)
        Me.TextBoxMessage.TabIndex = 37
        Me.TextBoxMessage.Text = "    ClipBoardData"
        '
        'LabelRemainingTime
        '
        Me.LabelRemainingTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRemainingTime.AutoSize = True
        Me.LabelRemainingTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelRemainingTime.Location = New System.Drawing.Point(249, 79)
        Me.LabelRemainingTime.Name = "LabelRemainingTime"
        Me.LabelRemainingTime.Size = New System.Drawing.Size(41, 12)
        Me.LabelRemainingTime.TabIndex = 40
        Me.LabelRemainingTime.Text = "Remain"
        '
        'TextBoxComment
        '
        Me.TextBoxComment.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxComment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxComment.Location = New System.Drawing.Point(15, 18)
        Me.TextBoxComment.Multiline = True
        Me.TextBoxComment.Name = "TextBoxComment"
        Me.TextBoxComment.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxComment.TabIndex = 41
        Me.TextBoxComment.Text = "クリップボード へコピー"
        '
        'Timer1Sec
        '
        Me.Timer1Sec.Interval = 200
        '
        'FormWait2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 100)
        Me.Controls.Add(Me.TextBoxComment)
        Me.Controls.Add(Me.LabelRemainingTime)
        Me.Controls.Add(Me.TextBoxMessage)
        Me.Controls.Add(Me.PictureBoxSizeChange)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(320, 175)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(320, 100)
        Me.Name = "FormWait2"
        Me.Text = "FormWait2"
        CType(Me.PictureBoxSizeChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBoxSizeChange As PictureBox
    Public WithEvents TextBoxMessage As TextBox
    Friend WithEvents LabelRemainingTime As Label
    Public WithEvents TextBoxComment As TextBox
    Friend WithEvents Timer1Sec As Timer
End Class
