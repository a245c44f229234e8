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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnHdBord = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnHdBord
        '
        Me.btnHdBord.Image = Global.WindowsApplication1.My.Resources.Resources.hdbordbutton
        Me.btnHdBord.Location = New System.Drawing.Point(12, 12)
        Me.btnHdBord.Name = "btnHdBord"
        Me.btnHdBord.Size = New System.Drawing.Size(200, 40)
        Me.btnHdBord.TabIndex = 0
        Me.btnHdBord.Text = "Start het bord"
        Me.btnHdBord.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnHdBord.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(224, 64)
        Me.Controls.Add(Me.btnHdBord)
        Me.Icon = Global.WindowsApplication1.My.Resources.Resources.TorriVio
        Me.Name = "Form1"
        Me.Text = "Bord voorbereiden"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnHdBord As System.Windows.Forms.Button

End Class
