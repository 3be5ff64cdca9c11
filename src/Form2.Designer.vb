<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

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

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cbSkupina = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cbPoznámka = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.rtNáhled = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(8, 10)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(60, 20)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.Text = "Skupina:"
        '
        'cbSkupina
        '
        Me.cbSkupina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSkupina.Location = New System.Drawing.Point(80, 8)
        Me.cbSkupina.Name = "cbSkupina"
        Me.cbSkupina.Size = New System.Drawing.Size(200, 21)
        Me.cbSkupina.TabIndex = 1
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(8, 38)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(66, 20)
        Me.KryptonLabel2.TabIndex = 2
        Me.KryptonLabel2.Values.Text = "Poznámka:"
        '
        'cbPoznámka
        '
        Me.cbPoznámka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPoznámka.Location = New System.Drawing.Point(80, 36)
        Me.cbPoznámka.Name = "cbPoznámka"
        Me.cbPoznámka.Size = New System.Drawing.Size(200, 21)
        Me.cbPoznámka.TabIndex = 3
        '
        'rtNáhled
        '
        Me.rtNáhled.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtNáhled.Location = New System.Drawing.Point(8, 66)
        Me.rtNáhled.Name = "rtNáhled"
        Me.rtNáhled.ReadOnly = True
        Me.rtNáhled.Size = New System.Drawing.Size(272, 500)
        Me.rtNáhled.TabIndex = 4
        Me.rtNáhled.Text = ""
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 574)
        Me.Controls.Add(Me.rtNáhled)
        Me.Controls.Add(Me.cbPoznámka)
        Me.Controls.Add(Me.KryptonLabel2)
        Me.Controls.Add(Me.cbSkupina)
        Me.Controls.Add(Me.KryptonLabel1)
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Náhled poznámky"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cbSkupina As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cbPoznámka As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents rtNáhled As System.Windows.Forms.RichTextBox
End Class
