<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.datum = New System.Windows.Forms.Label
        Me.uhrzeit = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'datum
        '
        Me.datum.AutoSize = True
        Me.datum.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.datum.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datum.ForeColor = System.Drawing.Color.Yellow
        Me.datum.Location = New System.Drawing.Point(313, 18)
        Me.datum.Name = "datum"
        Me.datum.Size = New System.Drawing.Size(68, 22)
        Me.datum.TabIndex = 10
        Me.datum.Text = "datum"
        Me.datum.Visible = False
        '
        'uhrzeit
        '
        Me.uhrzeit.AutoSize = True
        Me.uhrzeit.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.uhrzeit.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uhrzeit.ForeColor = System.Drawing.Color.Yellow
        Me.uhrzeit.Location = New System.Drawing.Point(226, 40)
        Me.uhrzeit.Name = "uhrzeit"
        Me.uhrzeit.Size = New System.Drawing.Size(242, 75)
        Me.uhrzeit.TabIndex = 9
        Me.uhrzeit.Text = "uhrzeit"
        Me.uhrzeit.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.windows7
        Me.PictureBox1.Location = New System.Drawing.Point(224, 298)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(144, 133)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 448)
        Me.ControlBox = False
        Me.Controls.Add(Me.datum)
        Me.Controls.Add(Me.uhrzeit)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "Form4"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Form4"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents datum As System.Windows.Forms.Label
    Friend WithEvents uhrzeit As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
