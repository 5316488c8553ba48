<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDemandeLicence
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDemandeLicence))
        Me.LabelEmail = New System.Windows.Forms.Label()
        Me.TextBoxEmail = New System.Windows.Forms.TextBox()
        Me.ButtonEnvoi = New System.Windows.Forms.Button()
        Me.WebBrowserExcel = New System.Windows.Forms.WebBrowser()
        Me.LabelInfos = New System.Windows.Forms.Label()
        Me.ButtonQuitter = New System.Windows.Forms.Button()
        Me.LabelInfos2 = New System.Windows.Forms.Label()
        Me.ButtonAnnuler = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelEmail
        '
        Me.LabelEmail.AutoSize = True
        Me.LabelEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmail.Location = New System.Drawing.Point(92, 11)
        Me.LabelEmail.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelEmail.Name = "LabelEmail"
        Me.LabelEmail.Size = New System.Drawing.Size(319, 25)
        Me.LabelEmail.TabIndex = 0
        Me.LabelEmail.Text = "Renseignez votre adresse email"
        '
        'TextBoxEmail
        '
        Me.TextBoxEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEmail.Location = New System.Drawing.Point(16, 50)
        Me.TextBoxEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxEmail.Name = "TextBoxEmail"
        Me.TextBoxEmail.Size = New System.Drawing.Size(513, 30)
        Me.TextBoxEmail.TabIndex = 1
        Me.TextBoxEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonEnvoi
        '
        Me.ButtonEnvoi.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonEnvoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEnvoi.Location = New System.Drawing.Point(125, 90)
        Me.ButtonEnvoi.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonEnvoi.Name = "ButtonEnvoi"
        Me.ButtonEnvoi.Size = New System.Drawing.Size(305, 46)
        Me.ButtonEnvoi.TabIndex = 2
        Me.ButtonEnvoi.Text = "Envoyez Votre Demande"
        Me.ButtonEnvoi.UseVisualStyleBackColor = False
        '
        'WebBrowserExcel
        '
        Me.WebBrowserExcel.AllowWebBrowserDrop = False
        Me.WebBrowserExcel.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowserExcel.Location = New System.Drawing.Point(3, 143)
        Me.WebBrowserExcel.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowserExcel.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowserExcel.Name = "WebBrowserExcel"
        Me.WebBrowserExcel.ScrollBarsEnabled = False
        Me.WebBrowserExcel.Size = New System.Drawing.Size(543, 119)
        Me.WebBrowserExcel.TabIndex = 3
        Me.WebBrowserExcel.TabStop = False
        '
        'LabelInfos
        '
        Me.LabelInfos.AutoSize = True
        Me.LabelInfos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfos.Location = New System.Drawing.Point(33, 102)
        Me.LabelInfos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelInfos.Name = "LabelInfos"
        Me.LabelInfos.Size = New System.Drawing.Size(447, 18)
        Me.LabelInfos.TabIndex = 4
        Me.LabelInfos.Text = "Attendez que le message de confirmation s'affiche avant de quitter !"
        '
        'ButtonQuitter
        '
        Me.ButtonQuitter.BackColor = System.Drawing.Color.Red
        Me.ButtonQuitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQuitter.Location = New System.Drawing.Point(221, 270)
        Me.ButtonQuitter.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonQuitter.Name = "ButtonQuitter"
        Me.ButtonQuitter.Size = New System.Drawing.Size(115, 49)
        Me.ButtonQuitter.TabIndex = 5
        Me.ButtonQuitter.Text = "Quitter"
        Me.ButtonQuitter.UseVisualStyleBackColor = False
        '
        'LabelInfos2
        '
        Me.LabelInfos2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfos2.ForeColor = System.Drawing.Color.Red
        Me.LabelInfos2.Location = New System.Drawing.Point(9, 320)
        Me.LabelInfos2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelInfos2.Name = "LabelInfos2"
        Me.LabelInfos2.Size = New System.Drawing.Size(536, 62)
        Me.LabelInfos2.TabIndex = 6
        Me.LabelInfos2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonAnnuler
        '
        Me.ButtonAnnuler.BackColor = System.Drawing.Color.Red
        Me.ButtonAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAnnuler.Location = New System.Drawing.Point(221, 267)
        Me.ButtonAnnuler.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAnnuler.Name = "ButtonAnnuler"
        Me.ButtonAnnuler.Size = New System.Drawing.Size(115, 49)
        Me.ButtonAnnuler.TabIndex = 7
        Me.ButtonAnnuler.Text = "Annuler"
        Me.ButtonAnnuler.UseVisualStyleBackColor = False
        '
        'FormDemandeLicence
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(548, 393)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonAnnuler)
        Me.Controls.Add(Me.LabelInfos2)
        Me.Controls.Add(Me.ButtonQuitter)
        Me.Controls.Add(Me.LabelInfos)
        Me.Controls.Add(Me.WebBrowserExcel)
        Me.Controls.Add(Me.ButtonEnvoi)
        Me.Controls.Add(Me.TextBoxEmail)
        Me.Controls.Add(Me.LabelEmail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDemandeLicence"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Demande de licence - Editions Verdane - Paie Excel - V6"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelEmail As Label
    Friend WithEvents TextBoxEmail As TextBox
    Friend WithEvents ButtonEnvoi As Button
    Public WithEvents WebBrowserExcel As WebBrowser
    Friend WithEvents LabelInfos As Label
    Friend WithEvents ButtonQuitter As Button
    Friend WithEvents LabelInfos2 As Label
    Friend WithEvents ButtonAnnuler As Button
End Class
