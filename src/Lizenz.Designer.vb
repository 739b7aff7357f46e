<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lizenz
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Reg1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Reg2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PruefZahl = New System.Windows.Forms.TextBox()
        Me.Registrieren = New System.Windows.Forms.Button()
        Me.Testversion = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        '
        'Reg1
        '
        Me.Reg1.Location = New System.Drawing.Point(110, 12)
        Me.Reg1.Name = "Reg1"
        Me.Reg1.Size = New System.Drawing.Size(250, 20)
        Me.Reg1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Firma"
        '
        'Reg2
        '
        Me.Reg2.Location = New System.Drawing.Point(110, 38)
        Me.Reg2.Name = "Reg2"
        Me.Reg2.Size = New System.Drawing.Size(250, 20)
        Me.Reg2.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Freischaltcode"
        '
        'PruefZahl
        '
        Me.PruefZahl.Location = New System.Drawing.Point(110, 64)
        Me.PruefZahl.Name = "PruefZahl"
        Me.PruefZahl.Size = New System.Drawing.Size(250, 20)
        Me.PruefZahl.TabIndex = 5
        '
        'Registrieren
        '
        Me.Registrieren.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Registrieren.Location = New System.Drawing.Point(110, 96)
        Me.Registrieren.Name = "Registrieren"
        Me.Registrieren.Size = New System.Drawing.Size(120, 27)
        Me.Registrieren.TabIndex = 6
        Me.Registrieren.Text = "Registrieren"
        Me.Registrieren.UseVisualStyleBackColor = True
        '
        'Testversion
        '
        Me.Testversion.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.Testversion.Location = New System.Drawing.Point(240, 96)
        Me.Testversion.Name = "Testversion"
        Me.Testversion.Size = New System.Drawing.Size(120, 27)
        Me.Testversion.TabIndex = 7
        Me.Testversion.Text = "Testversion"
        Me.Testversion.UseVisualStyleBackColor = True
        '
        'Lizenz
        '
        Me.AcceptButton = Me.Registrieren
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CancelButton = Me.Testversion
        Me.ClientSize = New System.Drawing.Size(374, 135)
        Me.Controls.Add(Me.Testversion)
        Me.Controls.Add(Me.Registrieren)
        Me.Controls.Add(Me.PruefZahl)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Reg2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Reg1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Lizenz"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registrierung"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Reg1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Reg2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PruefZahl As System.Windows.Forms.TextBox
    Friend WithEvents Registrieren As System.Windows.Forms.Button
    Friend WithEvents Testversion As System.Windows.Forms.Button
End Class
