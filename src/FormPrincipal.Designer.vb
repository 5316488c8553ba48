<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormPrincipal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrincipal))
        Me.ButtonDemandeLicence = New System.Windows.Forms.Button()
        Me.ButtonActivation = New System.Windows.Forms.Button()
        Me.ButtonTransfert = New System.Windows.Forms.Button()
        Me.ButtonExit = New System.Windows.Forms.Button()
        Me.ButtonActEssai = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonDemandeLicence
        '
        Me.ButtonDemandeLicence.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonDemandeLicence.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDemandeLicence.Location = New System.Drawing.Point(198, 61)
        Me.ButtonDemandeLicence.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonDemandeLicence.Name = "ButtonDemandeLicence"
        Me.ButtonDemandeLicence.Size = New System.Drawing.Size(236, 43)
        Me.ButtonDemandeLicence.TabIndex = 2
        Me.ButtonDemandeLicence.Text = "Demande de licence"
        Me.ButtonDemandeLicence.UseVisualStyleBackColor = False
        '
        'ButtonActivation
        '
        Me.ButtonActivation.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonActivation.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonActivation.FlatAppearance.BorderSize = 0
        Me.ButtonActivation.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonActivation.Location = New System.Drawing.Point(198, 111)
        Me.ButtonActivation.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonActivation.Name = "ButtonActivation"
        Me.ButtonActivation.Size = New System.Drawing.Size(236, 49)
        Me.ButtonActivation.TabIndex = 3
        Me.ButtonActivation.Text = "Activation"
        Me.ButtonActivation.UseVisualStyleBackColor = False
        '
        'ButtonTransfert
        '
        Me.ButtonTransfert.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonTransfert.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTransfert.Location = New System.Drawing.Point(198, 168)
        Me.ButtonTransfert.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTransfert.Name = "ButtonTransfert"
        Me.ButtonTransfert.Size = New System.Drawing.Size(236, 47)
        Me.ButtonTransfert.TabIndex = 4
        Me.ButtonTransfert.Text = "Transfert de licence"
        Me.ButtonTransfert.UseVisualStyleBackColor = False
        '
        'ButtonExit
        '
        Me.ButtonExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonExit.Location = New System.Drawing.Point(198, 222)
        Me.ButtonExit.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonExit.Name = "ButtonExit"
        Me.ButtonExit.Size = New System.Drawing.Size(236, 47)
        Me.ButtonExit.TabIndex = 5
        Me.ButtonExit.Text = "Quitter"
        Me.ButtonExit.UseVisualStyleBackColor = False
        '
        'ButtonActEssai
        '
        Me.ButtonActEssai.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonActEssai.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonActEssai.Location = New System.Drawing.Point(198, 13)
        Me.ButtonActEssai.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonActEssai.Name = "ButtonActEssai"
        Me.ButtonActEssai.Size = New System.Drawing.Size(236, 43)
        Me.ButtonActEssai.TabIndex = 6
        Me.ButtonActEssai.Text = "Activer l'essai"
        Me.ButtonActEssai.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = CType(My.Resources.Resources._1android_chrome_512x512, System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(22, 35)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(157, 163)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'FormPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(456, 328)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonActEssai)
        Me.Controls.Add(Me.ButtonExit)
        Me.Controls.Add(Me.ButtonTransfert)
        Me.Controls.Add(Me.ButtonActivation)
        Me.Controls.Add(Me.ButtonDemandeLicence)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Obrilix Soft - Paie Excel - V6"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ButtonDemandeLicence As Button
    Friend WithEvents ButtonActivation As Button
    Friend WithEvents ButtonTransfert As Button
    Friend WithEvents ButtonExit As Button
    Friend WithEvents ButtonActEssai As Button
End Class
