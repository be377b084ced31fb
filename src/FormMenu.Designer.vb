<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMenu
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnLU = New System.Windows.Forms.Button()
        Me.btnRU = New System.Windows.Forms.Button()
        Me.btnLD = New System.Windows.Forms.Button()
        Me.btnRD = New System.Windows.Forms.Button()
        Me.chkEnglish = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'btnLU
        '
        Me.btnLU.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLU.Location = New System.Drawing.Point(25, 20)
        Me.btnLU.Name = "btnLU"
        Me.btnLU.Size = New System.Drawing.Size(150, 60)
        Me.btnLU.TabIndex = 0
        Me.btnLU.Text = "左上 LEFT UP"
        Me.btnLU.UseVisualStyleBackColor = True
        '
        'btnRU
        '
        Me.btnRU.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRU.Location = New System.Drawing.Point(185, 20)
        Me.btnRU.Name = "btnRU"
        Me.btnRU.Size = New System.Drawing.Size(150, 60)
        Me.btnRU.TabIndex = 1
        Me.btnRU.Text = "右上 RIGHT UP"
        Me.btnRU.UseVisualStyleBackColor = True
        '
        'btnLD
        '
        Me.btnLD.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLD.Location = New System.Drawing.Point(25, 90)
        Me.btnLD.Name = "btnLD"
        Me.btnLD.Size = New System.Drawing.Size(150, 60)
        Me.btnLD.TabIndex = 2
        Me.btnLD.Text = "左下 LEFT DOWN"
        Me.btnLD.UseVisualStyleBackColor = True
        '
        'btnRD
        '
        Me.btnRD.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRD.Location = New System.Drawing.Point(185, 90)
        Me.btnRD.Name = "btnRD"
        Me.btnRD.Size = New System.Drawing.Size(150, 60)
        Me.btnRD.TabIndex = 3
        Me.btnRD.Text = "右下 RIGHT DOWN"
        Me.btnRD.UseVisualStyleBackColor = True
        '
        'chkEnglish
        '
        Me.chkEnglish.AutoSize = True
        Me.chkEnglish.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkEnglish.Location = New System.Drawing.Point(25, 165)
        Me.chkEnglish.Name = "chkEnglish"
        Me.chkEnglish.Size = New System.Drawing.Size(80, 20)
        Me.chkEnglish.TabIndex = 4
        Me.chkEnglish.Text = "English"
        Me.chkEnglish.UseVisualStyleBackColor = True
        '
        'FormMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(360, 200)
        Me.Controls.Add(Me.chkEnglish)
        Me.Controls.Add(Me.btnRD)
        Me.Controls.Add(Me.btnLD)
        Me.Controls.Add(Me.btnRU)
        Me.Controls.Add(Me.btnLU)
        Me.Name = "FormMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "角度計算"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnLU As System.Windows.Forms.Button
    Friend WithEvents btnRU As System.Windows.Forms.Button
    Friend WithEvents btnLD As System.Windows.Forms.Button
    Friend WithEvents btnRD As System.Windows.Forms.Button
    Friend WithEvents chkEnglish As System.Windows.Forms.CheckBox
End Class
