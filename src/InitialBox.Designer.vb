<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InitialBox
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.DefAtBat = New System.Windows.Forms.NumericUpDown
        Me.DefInningA = New System.Windows.Forms.NumericUpDown
        Me.ChkSTB = New System.Windows.Forms.CheckBox
        Me.ChkSim = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmbTitle = New System.Windows.Forms.ComboBox
        Me.chkReach = New System.Windows.Forms.CheckBox
        Me.DefInningB = New System.Windows.Forms.ComboBox
        CType(Me.DefAtBat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefInningA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(19, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "規定打席数(&D):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(2, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "規定投球回数(&O):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(159, 136)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 10
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(232, 136)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 11
        Me.Cancel_Button.Text = "キャンセル"
        '
        'DefAtBat
        '
        Me.DefAtBat.Location = New System.Drawing.Point(113, 7)
        Me.DefAtBat.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.DefAtBat.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DefAtBat.Name = "DefAtBat"
        Me.DefAtBat.Size = New System.Drawing.Size(55, 19)
        Me.DefAtBat.TabIndex = 1
        Me.DefAtBat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DefAtBat.Value = New Decimal(New Integer() {446, 0, 0, 0})
        '
        'DefInningA
        '
        Me.DefInningA.Location = New System.Drawing.Point(113, 32)
        Me.DefInningA.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.DefInningA.Name = "DefInningA"
        Me.DefInningA.Size = New System.Drawing.Size(55, 19)
        Me.DefInningA.TabIndex = 3
        Me.DefInningA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DefInningA.Value = New Decimal(New Integer() {144, 0, 0, 0})
        '
        'ChkSTB
        '
        Me.ChkSTB.AutoSize = True
        Me.ChkSTB.Location = New System.Drawing.Point(20, 86)
        Me.ChkSTB.Name = "ChkSTB"
        Me.ChkSTB.Size = New System.Drawing.Size(274, 16)
        Me.ChkSTB.TabIndex = 7
        Me.ChkSTB.Text = "ステータスバーのモードクリックでモードの切替をする(&M)"
        Me.ChkSTB.UseVisualStyleBackColor = True
        '
        'ChkSim
        '
        Me.ChkSim.AutoSize = True
        Me.ChkSim.Location = New System.Drawing.Point(20, 70)
        Me.ChkSim.Name = "ChkSim"
        Me.ChkSim.Size = New System.Drawing.Size(177, 16)
        Me.ChkSim.TabIndex = 6
        Me.ChkSim.Text = "今後の成績データを保持する(&S)"
        Me.ChkSim.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "タイトルバーの表示(&T):"
        '
        'CmbTitle
        '
        Me.CmbTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTitle.FormattingEnabled = True
        Me.CmbTitle.Items.AddRange(New Object() {"デフォルト", "選手名", "ファイル名"})
        Me.CmbTitle.Location = New System.Drawing.Point(130, 106)
        Me.CmbTitle.Name = "CmbTitle"
        Me.CmbTitle.Size = New System.Drawing.Size(100, 20)
        Me.CmbTitle.TabIndex = 9
        '
        'chkReach
        '
        Me.chkReach.AutoSize = True
        Me.chkReach.Location = New System.Drawing.Point(20, 54)
        Me.chkReach.Name = "chkReach"
        Me.chkReach.Size = New System.Drawing.Size(214, 16)
        Me.chkReach.TabIndex = 5
        Me.chkReach.Text = "今後の成績を含めて到達を計算する(&R)"
        Me.chkReach.UseVisualStyleBackColor = True
        '
        'DefInningB
        '
        Me.DefInningB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DefInningB.FormattingEnabled = True
        Me.DefInningB.Items.AddRange(New Object() {"0/3", "1/3", "2/3"})
        Me.DefInningB.Location = New System.Drawing.Point(173, 31)
        Me.DefInningB.Name = "DefInningB"
        Me.DefInningB.Size = New System.Drawing.Size(57, 20)
        Me.DefInningB.TabIndex = 4
        '
        'InitialBox
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(311, 168)
        Me.Controls.Add(Me.DefInningB)
        Me.Controls.Add(Me.chkReach)
        Me.Controls.Add(Me.CmbTitle)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ChkSim)
        Me.Controls.Add(Me.ChkSTB)
        Me.Controls.Add(Me.DefInningA)
        Me.Controls.Add(Me.DefAtBat)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InitialBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "オプション"
        CType(Me.DefAtBat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefInningA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents DefAtBat As System.Windows.Forms.NumericUpDown
    Friend WithEvents DefInningA As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkSTB As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSim As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbTitle As System.Windows.Forms.ComboBox
    Friend WithEvents chkReach As System.Windows.Forms.CheckBox
    Friend WithEvents DefInningB As System.Windows.Forms.ComboBox

End Class
