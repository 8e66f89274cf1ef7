<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.tbOut = New System.Windows.Forms.TextBox
        Me.tbBrowse1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.bBrowse1 = New System.Windows.Forms.Button
        Me.bBrowse2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbBrowse2 = New System.Windows.Forms.TextBox
        Me.bCompare = New System.Windows.Forms.Button
        Me.lWarning = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'tbOut
        '
        Me.tbOut.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbOut.Location = New System.Drawing.Point(12, 84)
        Me.tbOut.Multiline = True
        Me.tbOut.Name = "tbOut"
        Me.tbOut.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbOut.Size = New System.Drawing.Size(714, 549)
        Me.tbOut.TabIndex = 0
        '
        'tbBrowse1
        '
        Me.tbBrowse1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbBrowse1.Location = New System.Drawing.Point(57, 10)
        Me.tbBrowse1.Name = "tbBrowse1"
        Me.tbBrowse1.Size = New System.Drawing.Size(501, 20)
        Me.tbBrowse1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "File #1"
        '
        'bBrowse1
        '
        Me.bBrowse1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bBrowse1.Location = New System.Drawing.Point(564, 7)
        Me.bBrowse1.Name = "bBrowse1"
        Me.bBrowse1.Size = New System.Drawing.Size(75, 23)
        Me.bBrowse1.TabIndex = 3
        Me.bBrowse1.Text = "Browse"
        Me.bBrowse1.UseVisualStyleBackColor = True
        '
        'bBrowse2
        '
        Me.bBrowse2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bBrowse2.Location = New System.Drawing.Point(564, 33)
        Me.bBrowse2.Name = "bBrowse2"
        Me.bBrowse2.Size = New System.Drawing.Size(75, 23)
        Me.bBrowse2.TabIndex = 6
        Me.bBrowse2.Text = "Browse"
        Me.bBrowse2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "File #2"
        '
        'tbBrowse2
        '
        Me.tbBrowse2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbBrowse2.Location = New System.Drawing.Point(57, 36)
        Me.tbBrowse2.Name = "tbBrowse2"
        Me.tbBrowse2.Size = New System.Drawing.Size(501, 20)
        Me.tbBrowse2.TabIndex = 4
        '
        'bCompare
        '
        Me.bCompare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bCompare.Location = New System.Drawing.Point(645, 8)
        Me.bCompare.Name = "bCompare"
        Me.bCompare.Size = New System.Drawing.Size(75, 48)
        Me.bCompare.TabIndex = 7
        Me.bCompare.Text = "Compare"
        Me.bCompare.UseVisualStyleBackColor = True
        '
        'lWarning
        '
        Me.lWarning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lWarning.AutoSize = True
        Me.lWarning.ForeColor = System.Drawing.Color.Red
        Me.lWarning.Location = New System.Drawing.Point(54, 63)
        Me.lWarning.Name = "lWarning"
        Me.lWarning.Size = New System.Drawing.Size(512, 13)
        Me.lWarning.TabIndex = 8
        Me.lWarning.Text = "Warning: this application compares text files.  If you attempt to compare binarie" & _
            "s, strange things will happen!"
        Me.lWarning.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(738, 645)
        Me.Controls.Add(Me.lWarning)
        Me.Controls.Add(Me.bCompare)
        Me.Controls.Add(Me.bBrowse2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbBrowse2)
        Me.Controls.Add(Me.bBrowse1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbBrowse1)
        Me.Controls.Add(Me.tbOut)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbOut As System.Windows.Forms.TextBox
    Friend WithEvents tbBrowse1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bBrowse1 As System.Windows.Forms.Button
    Friend WithEvents bBrowse2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbBrowse2 As System.Windows.Forms.TextBox
    Friend WithEvents bCompare As System.Windows.Forms.Button
    Friend WithEvents lWarning As System.Windows.Forms.Label

End Class
