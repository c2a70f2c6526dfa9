<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog2
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TB_Str1 = New System.Windows.Forms.TextBox()
        Me.TB_Str2 = New System.Windows.Forms.TextBox()
        Me.TB_PV1 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TB_PV2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(389, 327)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Отмена"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(308, 327)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Ок"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TB_Str1
        '
        Me.TB_Str1.Location = New System.Drawing.Point(12, 31)
        Me.TB_Str1.Name = "TB_Str1"
        Me.TB_Str1.Size = New System.Drawing.Size(185, 20)
        Me.TB_Str1.TabIndex = 10
        '
        'TB_Str2
        '
        Me.TB_Str2.Location = New System.Drawing.Point(279, 31)
        Me.TB_Str2.Name = "TB_Str2"
        Me.TB_Str2.Size = New System.Drawing.Size(185, 20)
        Me.TB_Str2.TabIndex = 11
        '
        'TB_PV1
        '
        Me.TB_PV1.Location = New System.Drawing.Point(12, 65)
        Me.TB_PV1.Multiline = True
        Me.TB_PV1.Name = "TB_PV1"
        Me.TB_PV1.ReadOnly = True
        Me.TB_PV1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_PV1.Size = New System.Drawing.Size(223, 244)
        Me.TB_PV1.TabIndex = 12
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(203, 31)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(70, 20)
        Me.Button3.TabIndex = 13
        Me.Button3.Text = "Просмотр"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TB_PV2
        '
        Me.TB_PV2.Location = New System.Drawing.Point(241, 65)
        Me.TB_PV2.Multiline = True
        Me.TB_PV2.Name = "TB_PV2"
        Me.TB_PV2.ReadOnly = True
        Me.TB_PV2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_PV2.Size = New System.Drawing.Size(223, 244)
        Me.TB_PV2.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Искать строку:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(276, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Заменить на:"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(405, 5)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox1.TabIndex = 15
        Me.CheckBox1.Text = "Add №"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Dialog2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 359)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TB_PV2)
        Me.Controls.Add(Me.TB_PV1)
        Me.Controls.Add(Me.TB_Str2)
        Me.Controls.Add(Me.TB_Str1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Замена в названиях глав"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents TB_Str1 As TextBox
    Friend WithEvents TB_Str2 As TextBox
    Friend WithEvents TB_PV1 As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents TB_PV2 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents CheckBox1 As CheckBox
End Class
