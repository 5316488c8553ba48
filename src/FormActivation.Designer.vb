<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormActivation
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormActivation))
        Me.LabelCode = New System.Windows.Forms.Label()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.ButtonVerification = New System.Windows.Forms.Button()
        Me.LabelInfo1 = New System.Windows.Forms.Label()
        Me.WebBrowserActiv = New System.Windows.Forms.WebBrowser()
        Me.ButtonAnnuler = New System.Windows.Forms.Button()
        Me.ButtonQuitter = New System.Windows.Forms.Button()
        Me.LabelInfo2 = New System.Windows.Forms.Label()
        Me.LabelInfoAct = New System.Windows.Forms.Label()
        Me.ButtonValidation = New System.Windows.Forms.Button()
        Me.ProgressBarAct = New System.Windows.Forms.ProgressBar()
        Me.TimerAct = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LabelCode
        '
        Me.LabelCode.AutoSize = True
        Me.LabelCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCode.Location = New System.Drawing.Point(89, 11)
        Me.LabelCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCode.Name = "LabelCode"
        Me.LabelCode.Size = New System.Drawing.Size(395, 25)
        Me.LabelCode.TabIndex = 0
        Me.LabelCode.Text = "Renseignez le code que vous avez reçu"
        '
        'TextBoxCode
        '
        Me.TextBoxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCode.Location = New System.Drawing.Point(16, 39)
        Me.TextBoxCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCode.MaxLength = 20
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(543, 30)
        Me.TextBoxCode.TabIndex = 1
        Me.TextBoxCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxCode.WordWrap = False
        '
        'ButtonVerification
        '
        Me.ButtonVerification.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonVerification.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVerification.Location = New System.Drawing.Point(156, 79)
        Me.ButtonVerification.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonVerification.Name = "ButtonVerification"
        Me.ButtonVerification.Size = New System.Drawing.Size(271, 42)
        Me.ButtonVerification.TabIndex = 2
        Me.ButtonVerification.Text = "Vérification"
        Me.ButtonVerification.UseVisualStyleBackColor = False
        '
        'LabelInfo1
        '
        Me.LabelInfo1.AutoSize = True
        Me.LabelInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfo1.Location = New System.Drawing.Point(44, 90)
        Me.LabelInfo1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelInfo1.Name = "LabelInfo1"
        Me.LabelInfo1.Size = New System.Drawing.Size(431, 18)
        Me.LabelInfo1.TabIndex = 3
        Me.LabelInfo1.Text = "Patientez que le message de confiration s'affiche avant de quitter"
        '
        'WebBrowserActiv
        '
        Me.WebBrowserActiv.AllowNavigation = False
        Me.WebBrowserActiv.AllowWebBrowserDrop = False
        Me.WebBrowserActiv.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowserActiv.Location = New System.Drawing.Point(4, 128)
        Me.WebBrowserActiv.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowserActiv.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowserActiv.Name = "WebBrowserActiv"
        Me.WebBrowserActiv.ScrollBarsEnabled = False
        Me.WebBrowserActiv.Size = New System.Drawing.Size(581, 75)
        Me.WebBrowserActiv.TabIndex = 4
        '
        'ButtonAnnuler
        '
        Me.ButtonAnnuler.BackColor = System.Drawing.Color.Red
        Me.ButtonAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAnnuler.Location = New System.Drawing.Point(231, 352)
        Me.ButtonAnnuler.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAnnuler.Name = "ButtonAnnuler"
        Me.ButtonAnnuler.Size = New System.Drawing.Size(125, 48)
        Me.ButtonAnnuler.TabIndex = 5
        Me.ButtonAnnuler.Text = "Annuler"
        Me.ButtonAnnuler.UseVisualStyleBackColor = False
        '
        'ButtonQuitter
        '
        Me.ButtonQuitter.BackColor = System.Drawing.Color.Red
        Me.ButtonQuitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQuitter.Location = New System.Drawing.Point(231, 352)
        Me.ButtonQuitter.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonQuitter.Name = "ButtonQuitter"
        Me.ButtonQuitter.Size = New System.Drawing.Size(125, 48)
        Me.ButtonQuitter.TabIndex = 6
        Me.ButtonQuitter.Text = "Quitter"
        Me.ButtonQuitter.UseVisualStyleBackColor = False
        '
        'LabelInfo2
        '
        Me.LabelInfo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfo2.ForeColor = System.Drawing.Color.Red
        Me.LabelInfo2.Location = New System.Drawing.Point(4, 404)
        Me.LabelInfo2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelInfo2.Name = "LabelInfo2"
        Me.LabelInfo2.Size = New System.Drawing.Size(581, 58)
        Me.LabelInfo2.TabIndex = 7
        Me.LabelInfo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelInfoAct
        '
        Me.LabelInfoAct.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelInfoAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfoAct.ForeColor = System.Drawing.Color.Red
        Me.LabelInfoAct.Location = New System.Drawing.Point(4, 273)
        Me.LabelInfoAct.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelInfoAct.Name = "LabelInfoAct"
        Me.LabelInfoAct.Size = New System.Drawing.Size(581, 58)
        Me.LabelInfoAct.TabIndex = 8
        Me.LabelInfoAct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonValidation
        '
        Me.ButtonValidation.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonValidation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonValidation.Location = New System.Drawing.Point(159, 214)
        Me.ButtonValidation.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonValidation.Name = "ButtonValidation"
        Me.ButtonValidation.Size = New System.Drawing.Size(271, 42)
        Me.ButtonValidation.TabIndex = 9
        Me.ButtonValidation.Text = "Activation"
        Me.ButtonValidation.UseVisualStyleBackColor = False
        '
        'ProgressBarAct
        '
        Me.ProgressBarAct.Location = New System.Drawing.Point(4, 219)
        Me.ProgressBarAct.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBarAct.Maximum = 400
        Me.ProgressBarAct.Name = "ProgressBarAct"
        Me.ProgressBarAct.Size = New System.Drawing.Size(581, 28)
        Me.ProgressBarAct.TabIndex = 10
        '
        'TimerAct
        '
        '
        'FormActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 470)
        Me.ControlBox = False
        Me.Controls.Add(Me.ProgressBarAct)
        Me.Controls.Add(Me.ButtonValidation)
        Me.Controls.Add(Me.LabelInfoAct)
        Me.Controls.Add(Me.LabelInfo2)
        Me.Controls.Add(Me.ButtonQuitter)
        Me.Controls.Add(Me.ButtonAnnuler)
        Me.Controls.Add(Me.WebBrowserActiv)
        Me.Controls.Add(Me.LabelInfo1)
        Me.Controls.Add(Me.ButtonVerification)
        Me.Controls.Add(Me.TextBoxCode)
        Me.Controls.Add(Me.LabelCode)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activation - Obrilix Soft - Paie Excel - V6"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelCode As System.Windows.Forms.Label
    Public WithEvents TextBoxCode As System.Windows.Forms.TextBox
    Friend WithEvents ButtonVerification As System.Windows.Forms.Button
    Friend WithEvents LabelInfo1 As System.Windows.Forms.Label
    Public WithEvents WebBrowserActiv As System.Windows.Forms.WebBrowser
    Friend WithEvents ButtonAnnuler As System.Windows.Forms.Button
    Friend WithEvents ButtonQuitter As System.Windows.Forms.Button
    Friend WithEvents LabelInfo2 As System.Windows.Forms.Label
    Friend WithEvents LabelInfoAct As System.Windows.Forms.Label
    Friend WithEvents ButtonValidation As System.Windows.Forms.Button
    Friend WithEvents ProgressBarAct As System.Windows.Forms.ProgressBar
    Friend WithEvents TimerAct As System.Windows.Forms.Timer
End Class
