<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmプリント範囲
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CntHP = New cntHaedPanel.cntHeadPanel()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel()
        Me.lbl店舗NmFrom = New System.Windows.Forms.Label()
        Me.lbl店舗 = New System.Windows.Forms.Label()
        Me.lblシーズン = New System.Windows.Forms.Label()
        Me.lblシーズンから = New System.Windows.Forms.Label()
        Me.lbl月度 = New System.Windows.Forms.Label()
        Me.lbl売上期間 = New System.Windows.Forms.Label()
        Me.lbl売上期間から = New System.Windows.Forms.Label()
        Me.txt季節From = New System.Windows.Forms.TextBox()
        Me.txt季節To = New System.Windows.Forms.TextBox()
        Me.txt日付From = New System.Windows.Forms.TextBox()
        Me.txt年月日From = New System.Windows.Forms.TextBox()
        Me.txt年月日To = New System.Windows.Forms.TextBox()
        Me.grp表示順 = New System.Windows.Forms.GroupBox()
        Me.rbn1_1 = New System.Windows.Forms.RadioButton()
        Me.rbn1_2 = New System.Windows.Forms.RadioButton()
        Me.rbn1_3 = New System.Windows.Forms.RadioButton()
        Me.grp並び = New System.Windows.Forms.GroupBox()
        Me.rbn3_1 = New System.Windows.Forms.RadioButton()
        Me.rbn3_2 = New System.Windows.Forms.RadioButton()
        Me.grp売上期間 = New System.Windows.Forms.GroupBox()
        Me.rbn2_1 = New System.Windows.Forms.RadioButton()
        Me.rbn2_2 = New System.Windows.Forms.RadioButton()
        Me.rbn2_3 = New System.Windows.Forms.RadioButton()
        Me.grp表示順.SuspendLayout()
        Me.grp並び.SuspendLayout()
        Me.grp売上期間.SuspendLayout()
        Me.SuspendLayout()
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, 0)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1014, 101)
        Me.CntHP.TabStop = False
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 470)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1014, 99)
        Me.CntFP.TabStop = False
        '
        'lbl店舗NmFrom
        '
        Me.lbl店舗NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗NmFrom.Location = New System.Drawing.Point(160, 127)
        Me.lbl店舗NmFrom.Name = "lbl店舗NmFrom"
        Me.lbl店舗NmFrom.Size = New System.Drawing.Size(300, 22)
        Me.lbl店舗NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl店舗
        '
        Me.lbl店舗.Location = New System.Drawing.Point(60, 130)
        Me.lbl店舗.Name = "lbl店舗"
        Me.lbl店舗.Size = New System.Drawing.Size(90, 18)
        Me.lbl店舗.Text = "店舗"
        '
        'lblシーズン
        '
        Me.lblシーズン.Location = New System.Drawing.Point(60, 170)
        Me.lblシーズン.Name = "lblシーズン"
        Me.lblシーズン.Size = New System.Drawing.Size(90, 18)
        Me.lblシーズン.Text = "シーズン"
        '
        'lblシーズンから
        '
        Me.lblシーズンから.Location = New System.Drawing.Point(226, 170)
        Me.lblシーズンから.Name = "lblシーズンから"
        Me.lblシーズンから.Size = New System.Drawing.Size(20, 18)
        Me.lblシーズンから.Text = "～"
        '
        'lbl月度
        '
        Me.lbl月度.Location = New System.Drawing.Point(60, 210)
        Me.lbl月度.Name = "lbl月度"
        Me.lbl月度.Size = New System.Drawing.Size(90, 18)
        Me.lbl月度.Text = "月度"
        '
        'lbl売上期間
        '
        Me.lbl売上期間.Location = New System.Drawing.Point(60, 250)
        Me.lbl売上期間.Name = "lbl売上期間"
        Me.lbl売上期間.Size = New System.Drawing.Size(90, 18)
        Me.lbl売上期間.Text = "売上期間"
        '
        'lbl売上期間から
        '
        Me.lbl売上期間から.Location = New System.Drawing.Point(266, 250)
        Me.lbl売上期間から.Name = "lbl売上期間から"
        Me.lbl売上期間から.Size = New System.Drawing.Size(20, 18)
        Me.lbl売上期間から.Text = "～"
        '
        'txt季節From
        '
        Me.txt季節From.Location = New System.Drawing.Point(160, 167)
        Me.txt季節From.Name = "txt季節From"
        Me.txt季節From.Size = New System.Drawing.Size(60, 22)
        Me.txt季節From.TabIndex = 0
        '
        'txt季節To
        '
        Me.txt季節To.Location = New System.Drawing.Point(250, 167)
        Me.txt季節To.Name = "txt季節To"
        Me.txt季節To.Size = New System.Drawing.Size(60, 22)
        Me.txt季節To.TabIndex = 1
        '
        'txt日付From
        '
        Me.txt日付From.Location = New System.Drawing.Point(160, 207)
        Me.txt日付From.Name = "txt日付From"
        Me.txt日付From.Size = New System.Drawing.Size(100, 22)
        Me.txt日付From.TabIndex = 2
        '
        'txt年月日From
        '
        Me.txt年月日From.Location = New System.Drawing.Point(160, 247)
        Me.txt年月日From.Name = "txt年月日From"
        Me.txt年月日From.Size = New System.Drawing.Size(100, 22)
        Me.txt年月日From.TabIndex = 3
        '
        'txt年月日To
        '
        Me.txt年月日To.Location = New System.Drawing.Point(290, 247)
        Me.txt年月日To.Name = "txt年月日To"
        Me.txt年月日To.Size = New System.Drawing.Size(100, 22)
        Me.txt年月日To.TabIndex = 4
        '
        'grp表示順
        '
        Me.grp表示順.Controls.Add(Me.rbn1_1)
        Me.grp表示順.Controls.Add(Me.rbn1_2)
        Me.grp表示順.Controls.Add(Me.rbn1_3)
        Me.grp表示順.Location = New System.Drawing.Point(60, 300)
        Me.grp表示順.Name = "grp表示順"
        Me.grp表示順.Size = New System.Drawing.Size(300, 130)
        Me.grp表示順.TabIndex = 5
        Me.grp表示順.TabStop = False
        Me.grp表示順.Text = "表示順"
        '
        'rbn1_1
        '
        Me.rbn1_1.Checked = True
        Me.rbn1_1.Location = New System.Drawing.Point(20, 28)
        Me.rbn1_1.Name = "rbn1_1"
        Me.rbn1_1.Size = New System.Drawing.Size(140, 24)
        Me.rbn1_1.Text = "実売高順"
        '
        'rbn1_2
        '
        Me.rbn1_2.Location = New System.Drawing.Point(20, 60)
        Me.rbn1_2.Name = "rbn1_2"
        Me.rbn1_2.Size = New System.Drawing.Size(140, 24)
        Me.rbn1_2.Text = "粗利高順"
        '
        'rbn1_3
        '
        Me.rbn1_3.Location = New System.Drawing.Point(20, 92)
        Me.rbn1_3.Name = "rbn1_3"
        Me.rbn1_3.Size = New System.Drawing.Size(140, 24)
        Me.rbn1_3.Text = "仕入高順"
        '
        'grp並び
        '
        Me.grp並び.Controls.Add(Me.rbn3_1)
        Me.grp並び.Controls.Add(Me.rbn3_2)
        Me.grp並び.Location = New System.Drawing.Point(380, 300)
        Me.grp並び.Name = "grp並び"
        Me.grp並び.Size = New System.Drawing.Size(180, 130)
        Me.grp並び.TabIndex = 6
        Me.grp並び.TabStop = False
        Me.grp並び.Text = "並び"
        '
        'rbn3_1
        '
        Me.rbn3_1.Checked = True
        Me.rbn3_1.Location = New System.Drawing.Point(20, 28)
        Me.rbn3_1.Name = "rbn3_1"
        Me.rbn3_1.Size = New System.Drawing.Size(140, 24)
        Me.rbn3_1.Text = "降順"
        '
        'rbn3_2
        '
        Me.rbn3_2.Location = New System.Drawing.Point(20, 60)
        Me.rbn3_2.Name = "rbn3_2"
        Me.rbn3_2.Size = New System.Drawing.Size(140, 24)
        Me.rbn3_2.Text = "昇順"
        '
        'grp売上期間
        '
        Me.grp売上期間.Controls.Add(Me.rbn2_1)
        Me.grp売上期間.Controls.Add(Me.rbn2_2)
        Me.grp売上期間.Controls.Add(Me.rbn2_3)
        Me.grp売上期間.Location = New System.Drawing.Point(580, 300)
        Me.grp売上期間.Name = "grp売上期間"
        Me.grp売上期間.Size = New System.Drawing.Size(300, 130)
        Me.grp売上期間.TabIndex = 7
        Me.grp売上期間.TabStop = False
        Me.grp売上期間.Text = "売上期間"
        '
        'rbn2_1
        '
        Me.rbn2_1.Checked = True
        Me.rbn2_1.Location = New System.Drawing.Point(20, 28)
        Me.rbn2_1.Name = "rbn2_1"
        Me.rbn2_1.Size = New System.Drawing.Size(140, 24)
        Me.rbn2_1.Text = "期間指定"
        '
        'rbn2_2
        '
        Me.rbn2_2.Location = New System.Drawing.Point(20, 60)
        Me.rbn2_2.Name = "rbn2_2"
        Me.rbn2_2.Size = New System.Drawing.Size(140, 24)
        Me.rbn2_2.Text = "月度"
        '
        'rbn2_3
        '
        Me.rbn2_3.Location = New System.Drawing.Point(20, 92)
        Me.rbn2_3.Name = "rbn2_3"
        Me.rbn2_3.Size = New System.Drawing.Size(140, 24)
        Me.rbn2_3.Text = "年度"
        '
        'Frmプリント範囲
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1013, 569)
        Me.Controls.Add(Me.grp売上期間)
        Me.Controls.Add(Me.grp並び)
        Me.Controls.Add(Me.grp表示順)
        Me.Controls.Add(Me.txt年月日To)
        Me.Controls.Add(Me.txt年月日From)
        Me.Controls.Add(Me.txt日付From)
        Me.Controls.Add(Me.txt季節To)
        Me.Controls.Add(Me.txt季節From)
        Me.Controls.Add(Me.lbl売上期間から)
        Me.Controls.Add(Me.lbl売上期間)
        Me.Controls.Add(Me.lbl月度)
        Me.Controls.Add(Me.lblシーズンから)
        Me.Controls.Add(Me.lblシーズン)
        Me.Controls.Add(Me.lbl店舗)
        Me.Controls.Add(Me.lbl店舗NmFrom)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.CntHP)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frmプリント範囲"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.grp表示順.ResumeLayout(False)
        Me.grp並び.ResumeLayout(False)
        Me.grp売上期間.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CntHP As cntHaedPanel.cntHeadPanel
    Friend WithEvents CntFP As cntFkeyPanel.cntFkeyPanel
    Friend WithEvents lbl店舗NmFrom As System.Windows.Forms.Label
    Friend WithEvents lbl店舗 As System.Windows.Forms.Label
    Friend WithEvents lblシーズン As System.Windows.Forms.Label
    Friend WithEvents lblシーズンから As System.Windows.Forms.Label
    Friend WithEvents lbl月度 As System.Windows.Forms.Label
    Friend WithEvents lbl売上期間 As System.Windows.Forms.Label
    Friend WithEvents lbl売上期間から As System.Windows.Forms.Label
    Friend WithEvents txt季節From As System.Windows.Forms.TextBox
    Friend WithEvents txt季節To As System.Windows.Forms.TextBox
    Friend WithEvents txt日付From As System.Windows.Forms.TextBox
    Friend WithEvents txt年月日From As System.Windows.Forms.TextBox
    Friend WithEvents txt年月日To As System.Windows.Forms.TextBox
    Friend WithEvents grp表示順 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn1_3 As System.Windows.Forms.RadioButton
    Friend WithEvents grp並び As System.Windows.Forms.GroupBox
    Friend WithEvents rbn3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn3_2 As System.Windows.Forms.RadioButton
    Friend WithEvents grp売上期間 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn2_3 As System.Windows.Forms.RadioButton
End Class
