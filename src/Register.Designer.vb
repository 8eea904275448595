<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Register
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
        Me.LblEnterName = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.OKBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblEnterName
        '
        Me.LblEnterName.Name = "LblEnterName"
        Me.LblEnterName.BackColor = System.Drawing.Color.AntiqueWhite
        Me.LblEnterName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEnterName.Location = New System.Drawing.Point(12, 12)
        Me.LblEnterName.Size = New System.Drawing.Size(356, 20)
        Me.LblEnterName.TabIndex = 0
        Me.LblEnterName.Text = "Please enter your name:"
        '
        'TxtName
        '
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Location = New System.Drawing.Point(12, 42)
        Me.TxtName.Size = New System.Drawing.Size(356, 23)
        Me.TxtName.TabIndex = 1
        '
        'OKBtn
        '
        Me.OKBtn.Name = "OKBtn"
        Me.OKBtn.BackColor = System.Drawing.Color.LawnGreen
        Me.OKBtn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKBtn.Location = New System.Drawing.Point(140, 80)
        Me.OKBtn.Size = New System.Drawing.Size(100, 28)
        Me.OKBtn.TabIndex = 2
        Me.OKBtn.Text = "OK"
        Me.OKBtn.UseVisualStyleBackColor = False
        '
        'Register
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Goldenrod
        Me.ClientSize = New System.Drawing.Size(380, 120)
        Me.Controls.Add(Me.OKBtn)
        Me.Controls.Add(Me.TxtName)
        Me.Controls.Add(Me.LblEnterName)
        Me.AcceptButton = Me.OKBtn
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Register"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Register Bezique"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblEnterName As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents OKBtn As System.Windows.Forms.Button
End Class
