<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Start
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Start))
        Me.Label1 = New System.Windows.Forms.Label
        Me.us = New System.Windows.Forms.PictureBox
        Me.uk = New System.Windows.Forms.PictureBox
        Me.german = New System.Windows.Forms.PictureBox
        Me.spain = New System.Windows.Forms.PictureBox
        Me.french = New System.Windows.Forms.PictureBox
        Me.ital = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.us, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.german, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.french, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ital, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(397, 51)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Bitte wählen Sie Ihre Landessprache"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'us
        '
        Me.us.Image = My.Resources.Resources.US_K
        Me.us.Location = New System.Drawing.Point(273, 72)
        Me.us.Name = "us"
        Me.us.Size = New System.Drawing.Size(55, 26)
        Me.us.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.us.TabIndex = 6
        Me.us.TabStop = False
        '
        'uk
        '
        Me.uk.Image = My.Resources.Resources.UK_K
        Me.uk.Location = New System.Drawing.Point(212, 72)
        Me.uk.Name = "uk"
        Me.uk.Size = New System.Drawing.Size(55, 26)
        Me.uk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.uk.TabIndex = 5
        Me.uk.TabStop = False
        '
        'german
        '
        Me.german.Image = My.Resources.Resources.GER_K
        Me.german.Location = New System.Drawing.Point(29, 72)
        Me.german.Name = "german"
        Me.german.Size = New System.Drawing.Size(55, 26)
        Me.german.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.german.TabIndex = 3
        Me.german.TabStop = False
        '
        'spain
        '
        Me.spain.Image = My.Resources.Resources.ESP_K
        Me.spain.Location = New System.Drawing.Point(334, 72)
        Me.spain.Name = "spain"
        Me.spain.Size = New System.Drawing.Size(55, 26)
        Me.spain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.spain.TabIndex = 2
        Me.spain.TabStop = False
        '
        'french
        '
        Me.french.Image = My.Resources.Resources.FRAN_K1
        Me.french.Location = New System.Drawing.Point(151, 72)
        Me.french.Name = "french"
        Me.french.Size = New System.Drawing.Size(55, 26)
        Me.french.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.french.TabIndex = 1
        Me.french.TabStop = False
        '
        'ital
        '
        Me.ital.Image = My.Resources.Resources.ITAL_K
        Me.ital.Location = New System.Drawing.Point(90, 72)
        Me.ital.Name = "ital"
        Me.ital.Size = New System.Drawing.Size(55, 26)
        Me.ital.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ital.TabIndex = 0
        Me.ital.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.us)
        Me.Panel1.Controls.Add(Me.uk)
        Me.Panel1.Controls.Add(Me.german)
        Me.Panel1.Controls.Add(Me.spain)
        Me.Panel1.Controls.Add(Me.french)
        Me.Panel1.Controls.Add(Me.ital)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(421, 139)
        Me.Panel1.TabIndex = 8
        '
        'frm_Start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(421, 139)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Start"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CalsaNo V1.06"
        CType(Me.us, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.german, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.french, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ital, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ital As System.Windows.Forms.PictureBox
    Friend WithEvents french As System.Windows.Forms.PictureBox
    Friend WithEvents spain As System.Windows.Forms.PictureBox
    Friend WithEvents german As System.Windows.Forms.PictureBox
    Friend WithEvents uk As System.Windows.Forms.PictureBox
    Friend WithEvents us As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
