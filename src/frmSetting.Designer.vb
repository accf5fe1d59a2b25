<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnSetUrl = New System.Windows.Forms.Button()
        Me.TextUrl = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextName0 = New System.Windows.Forms.TextBox()
        Me.TextStartDis0 = New System.Windows.Forms.TextBox()
        Me.TextStartCost0 = New System.Windows.Forms.TextBox()
        Me.TextEndAdd0 = New System.Windows.Forms.TextBox()
        Me.TextEndCost0 = New System.Windows.Forms.TextBox()
        Me.TextName1 = New System.Windows.Forms.TextBox()
        Me.TextStartDis1 = New System.Windows.Forms.TextBox()
        Me.TextStartCost1 = New System.Windows.Forms.TextBox()
        Me.TextEndAdd1 = New System.Windows.Forms.TextBox()
        Me.TextEndCost1 = New System.Windows.Forms.TextBox()
        Me.BtnUpdate = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.chWindowMax = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "初期表示設定"
        '
        'BtnSetUrl
        '
        Me.BtnSetUrl.Location = New System.Drawing.Point(141, 14)
        Me.BtnSetUrl.Name = "BtnSetUrl"
        Me.BtnSetUrl.Size = New System.Drawing.Size(195, 28)
        Me.BtnSetUrl.TabIndex = 13
        Me.BtnSetUrl.Text = "現在の表示を設定"
        Me.BtnSetUrl.UseVisualStyleBackColor = True
        '
        'TextUrl
        '
        Me.TextUrl.Location = New System.Drawing.Point(356, 16)
        Me.TextUrl.Name = "TextUrl"
        Me.TextUrl.ReadOnly = True
        Me.TextUrl.Size = New System.Drawing.Size(178, 26)
        Me.TextUrl.TabIndex = 3
        Me.TextUrl.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(324, 27)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "料金設定"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 19)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "名称"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 131)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 19)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "初乗距離"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 19)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "初乗運賃"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 19)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "加算距離"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 19)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "加算運賃"
        '
        'TextName0
        '
        Me.TextName0.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextName0.Location = New System.Drawing.Point(118, 93)
        Me.TextName0.MaxLength = 4
        Me.TextName0.Name = "TextName0"
        Me.TextName0.Size = New System.Drawing.Size(100, 26)
        Me.TextName0.TabIndex = 0
        '
        'TextStartDis0
        '
        Me.TextStartDis0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextStartDis0.Location = New System.Drawing.Point(118, 129)
        Me.TextStartDis0.Name = "TextStartDis0"
        Me.TextStartDis0.Size = New System.Drawing.Size(100, 26)
        Me.TextStartDis0.TabIndex = 1
        '
        'TextStartCost0
        '
        Me.TextStartCost0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextStartCost0.Location = New System.Drawing.Point(118, 165)
        Me.TextStartCost0.Name = "TextStartCost0"
        Me.TextStartCost0.Size = New System.Drawing.Size(100, 26)
        Me.TextStartCost0.TabIndex = 2
        '
        'TextEndAdd0
        '
        Me.TextEndAdd0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextEndAdd0.Location = New System.Drawing.Point(118, 201)
        Me.TextEndAdd0.Name = "TextEndAdd0"
        Me.TextEndAdd0.Size = New System.Drawing.Size(100, 26)
        Me.TextEndAdd0.TabIndex = 3
        '
        'TextEndCost0
        '
        Me.TextEndCost0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextEndCost0.Location = New System.Drawing.Point(118, 237)
        Me.TextEndCost0.Name = "TextEndCost0"
        Me.TextEndCost0.Size = New System.Drawing.Size(100, 26)
        Me.TextEndCost0.TabIndex = 4
        '
        'TextName1
        '
        Me.TextName1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextName1.Location = New System.Drawing.Point(236, 93)
        Me.TextName1.MaxLength = 4
        Me.TextName1.Name = "TextName1"
        Me.TextName1.Size = New System.Drawing.Size(100, 26)
        Me.TextName1.TabIndex = 5
        '
        'TextStartDis1
        '
        Me.TextStartDis1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextStartDis1.Location = New System.Drawing.Point(236, 129)
        Me.TextStartDis1.Name = "TextStartDis1"
        Me.TextStartDis1.Size = New System.Drawing.Size(100, 26)
        Me.TextStartDis1.TabIndex = 6
        '
        'TextStartCost1
        '
        Me.TextStartCost1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextStartCost1.Location = New System.Drawing.Point(236, 165)
        Me.TextStartCost1.Name = "TextStartCost1"
        Me.TextStartCost1.Size = New System.Drawing.Size(100, 26)
        Me.TextStartCost1.TabIndex = 7
        '
        'TextEndAdd1
        '
        Me.TextEndAdd1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextEndAdd1.Location = New System.Drawing.Point(236, 201)
        Me.TextEndAdd1.Name = "TextEndAdd1"
        Me.TextEndAdd1.Size = New System.Drawing.Size(100, 26)
        Me.TextEndAdd1.TabIndex = 8
        '
        'TextEndCost1
        '
        Me.TextEndCost1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextEndCost1.Location = New System.Drawing.Point(236, 237)
        Me.TextEndCost1.Name = "TextEndCost1"
        Me.TextEndCost1.Size = New System.Drawing.Size(100, 26)
        Me.TextEndCost1.TabIndex = 9
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Location = New System.Drawing.Point(158, 311)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(86, 38)
        Me.BtnUpdate.TabIndex = 11
        Me.BtnUpdate.Text = "登録"
        Me.BtnUpdate.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(250, 311)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(86, 38)
        Me.BtnClose.TabIndex = 12
        Me.BtnClose.Text = "閉じる"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'chWindowMax
        '
        Me.chWindowMax.Location = New System.Drawing.Point(16, 279)
        Me.chWindowMax.Name = "chWindowMax"
        Me.chWindowMax.Size = New System.Drawing.Size(320, 26)
        Me.chWindowMax.TabIndex = 10
        Me.chWindowMax.Text = "起動時最大化"
        Me.chWindowMax.UseVisualStyleBackColor = True
        '
        'frmSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 361)
        Me.Controls.Add(Me.chWindowMax)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Controls.Add(Me.TextEndCost1)
        Me.Controls.Add(Me.TextEndCost0)
        Me.Controls.Add(Me.TextEndAdd1)
        Me.Controls.Add(Me.TextEndAdd0)
        Me.Controls.Add(Me.TextStartCost1)
        Me.Controls.Add(Me.TextStartCost0)
        Me.Controls.Add(Me.TextStartDis1)
        Me.Controls.Add(Me.TextStartDis0)
        Me.Controls.Add(Me.TextName1)
        Me.Controls.Add(Me.TextName0)
        Me.Controls.Add(Me.TextUrl)
        Me.Controls.Add(Me.BtnSetUrl)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnSetUrl As Button
    Friend WithEvents TextUrl As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TextName0 As TextBox
    Friend WithEvents TextStartDis0 As TextBox
    Friend WithEvents TextStartCost0 As TextBox
    Friend WithEvents TextEndAdd0 As TextBox
    Friend WithEvents TextEndCost0 As TextBox
    Friend WithEvents TextName1 As TextBox
    Friend WithEvents TextStartDis1 As TextBox
    Friend WithEvents TextStartCost1 As TextBox
    Friend WithEvents TextEndAdd1 As TextBox
    Friend WithEvents TextEndCost1 As TextBox
    Friend WithEvents BtnUpdate As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents chWindowMax As CheckBox
End Class
