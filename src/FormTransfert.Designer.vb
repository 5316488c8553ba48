<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTransfert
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTransfert))
        Me.TextBoxLicence = New System.Windows.Forms.TextBox()
        Me.LabelLicence = New System.Windows.Forms.Label()
        Me.TimerTransfert = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBarTransfert = New System.Windows.Forms.ProgressBar()
        Me.ButtonTransfertQuitter = New System.Windows.Forms.Button()
        Me.ButtonTransfert = New System.Windows.Forms.Button()
        Me.WebBrowserTransfert = New System.Windows.Forms.WebBrowser()
        Me.LabelTransfert = New System.Windows.Forms.Label()
        Me.ButtonTrAnnul = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBoxLicence
        '
        Me.TextBoxLicence.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLicence.Location = New System.Drawing.Point(61, 48)
        Me.TextBoxLicence.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxLicence.MaxLength = 20
        Me.TextBoxLicence.Name = "TextBoxLicence"
        Me.TextBoxLicence.Size = New System.Drawing.Size(353, 30)
        Me.TextBoxLicence.TabIndex = 0
        Me.TextBoxLicence.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelLicence
        '
        Me.LabelLicence.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLicence.Location = New System.Drawing.Point(103, 5)
        Me.LabelLicence.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelLicence.Name = "LabelLicence"
        Me.LabelLicence.Size = New System.Drawing.Size(265, 33)
        Me.LabelLicence.TabIndex = 1
        Me.LabelLicence.Text = "Renseignez votre licence"
        Me.LabelLicence.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerTransfert
        '
        '
        'ProgressBarTransfert
        '
        Me.ProgressBarTransfert.Location = New System.Drawing.Point(16, 87)
        Me.ProgressBarTransfert.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBarTransfert.Maximum = 400
        Me.ProgressBarTransfert.Name = "ProgressBarTransfert"
        Me.ProgressBarTransfert.Size = New System.Drawing.Size(439, 28)
        Me.ProgressBarTransfert.TabIndex = 2
        '
        'ButtonTransfertQuitter
        '
        Me.ButtonTransfertQuitter.BackColor = System.Drawing.Color.Red
        Me.ButtonTransfertQuitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTransfertQuitter.Location = New System.Drawing.Point(315, 143)
        Me.ButtonTransfertQuitter.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTransfertQuitter.Name = "ButtonTransfertQuitter"
        Me.ButtonTransfertQuitter.Size = New System.Drawing.Size(116, 36)
        Me.ButtonTransfertQuitter.TabIndex = 8
        Me.ButtonTransfertQuitter.Text = "Quitter"
        Me.ButtonTransfertQuitter.UseVisualStyleBackColor = False
        '
        'ButtonTransfert
        '
        Me.ButtonTransfert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTransfert.Location = New System.Drawing.Point(16, 143)
        Me.ButtonTransfert.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTransfert.Name = "ButtonTransfert"
        Me.ButtonTransfert.Size = New System.Drawing.Size(233, 36)
        Me.ButtonTransfert.TabIndex = 7
        Me.ButtonTransfert.Text = "Envoyer la demande"
        Me.ButtonTransfert.UseVisualStyleBackColor = True
        '
        'WebBrowserTransfert
        '
        Me.WebBrowserTransfert.AllowNavigation = False
        Me.WebBrowserTransfert.AllowWebBrowserDrop = False
        Me.WebBrowserTransfert.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowserTransfert.Location = New System.Drawing.Point(5, 186)
        Me.WebBrowserTransfert.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowserTransfert.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowserTransfert.Name = "WebBrowserTransfert"
        Me.WebBrowserTransfert.ScrollBarsEnabled = False
        Me.WebBrowserTransfert.Size = New System.Drawing.Size(463, 122)
        Me.WebBrowserTransfert.TabIndex = 9
        Me.WebBrowserTransfert.WebBrowserShortcutsEnabled = False
        '
        'LabelTransfert
        '
        Me.LabelTransfert.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTransfert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTransfert.Location = New System.Drawing.Point(5, 314)
        Me.LabelTransfert.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTransfert.Name = "LabelTransfert"
        Me.LabelTransfert.Size = New System.Drawing.Size(463, 70)
        Me.LabelTransfert.TabIndex = 10
        Me.LabelTransfert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonTrAnnul
        '
        Me.ButtonTrAnnul.BackColor = System.Drawing.Color.Red
        Me.ButtonTrAnnul.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTrAnnul.Location = New System.Drawing.Point(315, 143)
        Me.ButtonTrAnnul.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTrAnnul.Name = "ButtonTrAnnul"
        Me.ButtonTrAnnul.Size = New System.Drawing.Size(116, 36)
        Me.ButtonTrAnnul.TabIndex = 11
        Me.ButtonTrAnnul.Text = "Annuler"
        Me.ButtonTrAnnul.UseVisualStyleBackColor = False
        '
        'FormTransfert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 393)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonTrAnnul)
        Me.Controls.Add(Me.LabelTransfert)
        Me.Controls.Add(Me.WebBrowserTransfert)
        Me.Controls.Add(Me.ButtonTransfertQuitter)
        Me.Controls.Add(Me.ButtonTransfert)
        Me.Controls.Add(Me.ProgressBarTransfert)
        Me.Controls.Add(Me.LabelLicence)
        Me.Controls.Add(Me.TextBoxLicence)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTransfert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfert de licence - Obrilix Soft - Paie Excel - V6"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBoxLicence As TextBox
    Friend WithEvents LabelLicence As Label
    Friend WithEvents TimerTransfert As Timer
    Friend WithEvents ProgressBarTransfert As ProgressBar
    Friend WithEvents ButtonTransfertQuitter As Button
    Friend WithEvents ButtonTransfert As Button
    Friend WithEvents WebBrowserTransfert As WebBrowser
    Friend WithEvents LabelTransfert As Label
    Friend WithEvents ButtonTrAnnul As Button
End Class
