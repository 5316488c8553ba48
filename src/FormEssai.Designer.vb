<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormEssai
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEssai))
        Me.ButtonQuitter = New System.Windows.Forms.Button()
        Me.LabelInfo1 = New System.Windows.Forms.Label()
        Me.ButtonAnnuler = New System.Windows.Forms.Button()
        Me.ProgressBarAct = New System.Windows.Forms.ProgressBar()
        Me.LabelCode = New System.Windows.Forms.Label()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.ButtonVerification = New System.Windows.Forms.Button()
        Me.WebBrowserActiv = New System.Windows.Forms.WebBrowser()
        Me.ButtonValidation = New System.Windows.Forms.Button()
        Me.LabelInfoAct = New System.Windows.Forms.Label()
        Me.LabelInfo2 = New System.Windows.Forms.Label()
        Me.TimerAct = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'ButtonQuitter
        '
        Me.ButtonQuitter.BackColor = System.Drawing.Color.Red
        Me.ButtonQuitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQuitter.Location = New System.Drawing.Point(235, 317)
        Me.ButtonQuitter.Name = "ButtonQuitter"
        Me.ButtonQuitter.Size = New System.Drawing.Size(126, 45)
        Me.ButtonQuitter.TabIndex = 0
        Me.ButtonQuitter.Text = "Quitter"
        Me.ButtonQuitter.UseVisualStyleBackColor = False
        '
        'LabelInfo1
        '
        Me.LabelInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfo1.Location = New System.Drawing.Point(12, 88)
        Me.LabelInfo1.Name = "LabelInfo1"
        Me.LabelInfo1.Size = New System.Drawing.Size(601, 28)
        Me.LabelInfo1.TabIndex = 1
        Me.LabelInfo1.Text = "Patientez que le message de confirmation s'affiche avant de quitter"
        Me.LabelInfo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonAnnuler
        '
        Me.ButtonAnnuler.BackColor = System.Drawing.Color.Red
        Me.ButtonAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAnnuler.Location = New System.Drawing.Point(235, 317)
        Me.ButtonAnnuler.Name = "ButtonAnnuler"
        Me.ButtonAnnuler.Size = New System.Drawing.Size(126, 45)
        Me.ButtonAnnuler.TabIndex = 2
        Me.ButtonAnnuler.Text = "Annuler"
        Me.ButtonAnnuler.UseVisualStyleBackColor = False
        '
        'ProgressBarAct
        '
        Me.ProgressBarAct.Location = New System.Drawing.Point(12, 225)
        Me.ProgressBarAct.Maximum = 400
        Me.ProgressBarAct.Name = "ProgressBarAct"
        Me.ProgressBarAct.Size = New System.Drawing.Size(601, 35)
        Me.ProgressBarAct.TabIndex = 3
        '
        'LabelCode
        '
        Me.LabelCode.AutoSize = True
        Me.LabelCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCode.Location = New System.Drawing.Point(152, 9)
        Me.LabelCode.Name = "LabelCode"
        Me.LabelCode.Size = New System.Drawing.Size(307, 25)
        Me.LabelCode.TabIndex = 5
        Me.LabelCode.Text = "Renseignez votre adresse mail"
        Me.LabelCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxCode
        '
        Me.TextBoxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCode.Location = New System.Drawing.Point(12, 40)
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(601, 30)
        Me.TextBoxCode.TabIndex = 6
        Me.TextBoxCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonVerification
        '
        Me.ButtonVerification.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonVerification.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVerification.Location = New System.Drawing.Point(196, 79)
        Me.ButtonVerification.Name = "ButtonVerification"
        Me.ButtonVerification.Size = New System.Drawing.Size(227, 45)
        Me.ButtonVerification.TabIndex = 7
        Me.ButtonVerification.Text = "Envoyer la demande"
        Me.ButtonVerification.UseVisualStyleBackColor = False
        '
        'WebBrowserActiv
        '
        Me.WebBrowserActiv.AllowNavigation = False
        Me.WebBrowserActiv.AllowWebBrowserDrop = False
        Me.WebBrowserActiv.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowserActiv.Location = New System.Drawing.Point(12, 137)
        Me.WebBrowserActiv.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserActiv.Name = "WebBrowserActiv"
        Me.WebBrowserActiv.ScrollBarsEnabled = False
        Me.WebBrowserActiv.Size = New System.Drawing.Size(601, 73)
        Me.WebBrowserActiv.TabIndex = 8
        '
        'ButtonValidation
        '
        Me.ButtonValidation.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonValidation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonValidation.Location = New System.Drawing.Point(187, 219)
        Me.ButtonValidation.Name = "ButtonValidation"
        Me.ButtonValidation.Size = New System.Drawing.Size(227, 45)
        Me.ButtonValidation.TabIndex = 9
        Me.ButtonValidation.Text = "Activation"
        Me.ButtonValidation.UseVisualStyleBackColor = False
        '
        'LabelInfoAct
        '
        Me.LabelInfoAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfoAct.ForeColor = System.Drawing.Color.Red
        Me.LabelInfoAct.Location = New System.Drawing.Point(9, 267)
        Me.LabelInfoAct.Name = "LabelInfoAct"
        Me.LabelInfoAct.Size = New System.Drawing.Size(601, 47)
        Me.LabelInfoAct.TabIndex = 10
        Me.LabelInfoAct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelInfo2
        '
        Me.LabelInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfo2.ForeColor = System.Drawing.Color.Red
        Me.LabelInfo2.Location = New System.Drawing.Point(12, 365)
        Me.LabelInfo2.Name = "LabelInfo2"
        Me.LabelInfo2.Size = New System.Drawing.Size(601, 77)
        Me.LabelInfo2.TabIndex = 11
        Me.LabelInfo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerAct
        '
        '
        'FormEssai
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 451)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelInfo2)
        Me.Controls.Add(Me.LabelInfoAct)
        Me.Controls.Add(Me.WebBrowserActiv)
        Me.Controls.Add(Me.TextBoxCode)
        Me.Controls.Add(Me.LabelCode)
        Me.Controls.Add(Me.ProgressBarAct)
        Me.Controls.Add(Me.ButtonAnnuler)
        Me.Controls.Add(Me.LabelInfo1)
        Me.Controls.Add(Me.ButtonQuitter)
        Me.Controls.Add(Me.ButtonVerification)
        Me.Controls.Add(Me.ButtonValidation)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormEssai"
        Me.Text = "Paie Excel - Activation Essai"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonQuitter As Button
    Friend WithEvents LabelInfo1 As Label
    Friend WithEvents ButtonAnnuler As Button
    Friend WithEvents ProgressBarAct As ProgressBar
    Friend WithEvents LabelCode As Label
    Public WithEvents TextBoxCode As TextBox
    Friend WithEvents ButtonVerification As Button
    Public WithEvents WebBrowserActiv As WebBrowser
    Friend WithEvents ButtonValidation As Button
    Friend WithEvents LabelInfoAct As Label
    Friend WithEvents LabelInfo2 As Label
    Friend WithEvents TimerAct As Timer
End Class
