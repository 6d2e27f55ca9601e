<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class batdau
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
        Me.Btieptuc = New System.Windows.Forms.Button()
        Me.mnam = New System.Windows.Forms.TextBox()
        Me.Bthoat = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.tnguoilap2 = New System.Windows.Forms.TextBox()
        Me.cnguoilap2 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.hotenld2 = New System.Windows.Forms.TextBox()
        Me.clanhdao2 = New System.Windows.Forms.TextBox()
        Me.cnguoilap = New System.Windows.Forms.TextBox()
        Me.clanhdao = New System.Windows.Forms.TextBox()
        Me.tnguoilap = New System.Windows.Forms.TextBox()
        Me.hotenld = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btieptuc
        '
        Me.Btieptuc.Location = New System.Drawing.Point(28, 318)
        Me.Btieptuc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Btieptuc.Name = "Btieptuc"
        Me.Btieptuc.Size = New System.Drawing.Size(92, 29)
        Me.Btieptuc.TabIndex = 0
        Me.Btieptuc.Text = "Tiếp tục"
        Me.Btieptuc.UseVisualStyleBackColor = True
        '
        'mnam
        '
        Me.mnam.Location = New System.Drawing.Point(107, 163)
        Me.mnam.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.mnam.Name = "mnam"
        Me.mnam.Size = New System.Drawing.Size(74, 20)
        Me.mnam.TabIndex = 5
        '
        'Bthoat
        '
        Me.Bthoat.Location = New System.Drawing.Point(730, 318)
        Me.Bthoat.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Bthoat.Name = "Bthoat"
        Me.Bthoat.Size = New System.Drawing.Size(91, 29)
        Me.Bthoat.TabIndex = 6
        Me.Bthoat.Text = "Thoát"
        Me.Bthoat.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.RadioButton14)
        Me.GroupBox3.Controls.Add(Me.RadioButton13)
        Me.GroupBox3.Controls.Add(Me.RadioButton12)
        Me.GroupBox3.Controls.Add(Me.RadioButton11)
        Me.GroupBox3.Controls.Add(Me.mnam)
        Me.GroupBox3.Controls.Add(Me.RadioButton10)
        Me.GroupBox3.Controls.Add(Me.RadioButton9)
        Me.GroupBox3.Controls.Add(Me.RadioButton8)
        Me.GroupBox3.Controls.Add(Me.RadioButton7)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton4)
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Location = New System.Drawing.Point(283, 8)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(266, 187)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Kỳ thống kê"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(71, 165)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Năm"
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton14.Location = New System.Drawing.Point(134, 142)
        Me.RadioButton14.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(75, 17)
        Me.RadioButton14.TabIndex = 13
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "12 tháng"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton13.Location = New System.Drawing.Point(61, 142)
        Me.RadioButton13.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(68, 17)
        Me.RadioButton13.TabIndex = 12
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "6 tháng"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(171, 122)
        Me.RadioButton12.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(71, 17)
        Me.RadioButton12.TabIndex = 11
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "Tháng 12"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(171, 102)
        Me.RadioButton11.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(71, 17)
        Me.RadioButton11.TabIndex = 10
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "Tháng 11"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(171, 83)
        Me.RadioButton10.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(71, 17)
        Me.RadioButton10.TabIndex = 9
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Tháng 10"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(171, 63)
        Me.RadioButton9.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton9.TabIndex = 8
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Tháng 9"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(171, 42)
        Me.RadioButton8.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton8.TabIndex = 7
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Tháng 8"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(171, 23)
        Me.RadioButton7.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton7.TabIndex = 6
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Tháng 7"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(28, 122)
        Me.RadioButton6.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton6.TabIndex = 5
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Tháng 6"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(28, 102)
        Me.RadioButton5.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Tháng 5"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(28, 83)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Tháng 4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(28, 63)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Tháng 3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(28, 44)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Tháng 2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(28, 23)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Tháng 1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.tnguoilap2)
        Me.GroupBox4.Controls.Add(Me.cnguoilap2)
        Me.GroupBox4.Location = New System.Drawing.Point(220, 211)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(204, 99)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Cơ quan điều tra"
        '
        'tnguoilap2
        '
        Me.tnguoilap2.Location = New System.Drawing.Point(10, 77)
        Me.tnguoilap2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tnguoilap2.Name = "tnguoilap2"
        Me.tnguoilap2.Size = New System.Drawing.Size(192, 20)
        Me.tnguoilap2.TabIndex = 3
        Me.tnguoilap2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cnguoilap2
        '
        Me.cnguoilap2.Location = New System.Drawing.Point(10, 16)
        Me.cnguoilap2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cnguoilap2.Multiline = True
        Me.cnguoilap2.Name = "cnguoilap2"
        Me.cnguoilap2.Size = New System.Drawing.Size(192, 58)
        Me.cnguoilap2.TabIndex = 2
        Me.cnguoilap2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cnguoilap2.WordWrap = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(430, 211)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(204, 97)
        Me.GroupBox5.TabIndex = 12
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Tòa án"
        '
        'hotenld2
        '
        Me.hotenld2.Location = New System.Drawing.Point(439, 285)
        Me.hotenld2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.hotenld2.Name = "hotenld2"
        Me.hotenld2.Size = New System.Drawing.Size(192, 20)
        Me.hotenld2.TabIndex = 3
        Me.hotenld2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'clanhdao2
        '
        Me.clanhdao2.Location = New System.Drawing.Point(439, 224)
        Me.clanhdao2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.clanhdao2.Multiline = True
        Me.clanhdao2.Name = "clanhdao2"
        Me.clanhdao2.Size = New System.Drawing.Size(192, 58)
        Me.clanhdao2.TabIndex = 2
        Me.clanhdao2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.clanhdao2.WordWrap = False
        '
        'cnguoilap
        '
        Me.cnguoilap.Location = New System.Drawing.Point(10, 16)
        Me.cnguoilap.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cnguoilap.Multiline = True
        Me.cnguoilap.Name = "cnguoilap"
        Me.cnguoilap.Size = New System.Drawing.Size(197, 58)
        Me.cnguoilap.TabIndex = 0
        Me.cnguoilap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cnguoilap.WordWrap = False
        '
        'clanhdao
        '
        Me.clanhdao.Location = New System.Drawing.Point(6, 13)
        Me.clanhdao.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.clanhdao.Multiline = True
        Me.clanhdao.Name = "clanhdao"
        Me.clanhdao.Size = New System.Drawing.Size(192, 58)
        Me.clanhdao.TabIndex = 2
        Me.clanhdao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.clanhdao.WordWrap = False
        '
        'tnguoilap
        '
        Me.tnguoilap.Location = New System.Drawing.Point(10, 77)
        Me.tnguoilap.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tnguoilap.Name = "tnguoilap"
        Me.tnguoilap.Size = New System.Drawing.Size(197, 20)
        Me.tnguoilap.TabIndex = 1
        Me.tnguoilap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'hotenld
        '
        Me.hotenld.Location = New System.Drawing.Point(6, 74)
        Me.hotenld.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.hotenld.Name = "hotenld"
        Me.hotenld.Size = New System.Drawing.Size(192, 20)
        Me.hotenld.TabIndex = 3
        Me.hotenld.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tnguoilap)
        Me.GroupBox1.Controls.Add(Me.cnguoilap)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 211)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(210, 99)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Viện kiểm sát"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.clanhdao)
        Me.GroupBox2.Controls.Add(Me.hotenld)
        Me.GroupBox2.Location = New System.Drawing.Point(646, 211)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 99)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Trại giam"
        '
        'batdau
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 360)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.hotenld2)
        Me.Controls.Add(Me.clanhdao2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Bthoat)
        Me.Controls.Add(Me.Btieptuc)
        Me.Controls.Add(Me.GroupBox5)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "batdau"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "batdau"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btieptuc As System.Windows.Forms.Button
    Friend WithEvents mnam As System.Windows.Forms.TextBox
    Friend WithEvents Bthoat As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents tnguoilap2 As System.Windows.Forms.TextBox
    Friend WithEvents cnguoilap2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents hotenld2 As System.Windows.Forms.TextBox
    Friend WithEvents clanhdao2 As System.Windows.Forms.TextBox
    Friend WithEvents cnguoilap As System.Windows.Forms.TextBox
    Friend WithEvents clanhdao As System.Windows.Forms.TextBox
    Friend WithEvents tnguoilap As System.Windows.Forms.TextBox
    Friend WithEvents hotenld As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
