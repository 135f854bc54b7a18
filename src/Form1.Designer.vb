Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButtonParse As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonParse = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ButtonParse
        '
        Me.ButtonParse.Location = New System.Drawing.Point(8, 16)
        Me.ButtonParse.Name = "ButtonParse"
        Me.ButtonParse.Size = New System.Drawing.Size(96, 24)
        Me.ButtonParse.TabIndex = 0
        Me.ButtonParse.Text = "Parse..."
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(266, 55)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonParse})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Test SAX parser..."
        Me.ResumeLayout(False)

    End Sub 'InitializeComponent

End Class
