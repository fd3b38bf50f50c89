<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_F1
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_F1))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Wait_Text = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PP2 = New System.Windows.Forms.PictureBox
        Me.Wait_icon = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.OK_Icon = New System.Windows.Forms.PictureBox
        Me.DS = New System.Windows.Forms.PictureBox
        Me.KM = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wait_icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OK_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(215, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 20)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "CalsaNo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(368, 246)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(163, 30)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = False
        Me.Button2.Text = "Abbrechen"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(21, 247)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(163, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "Informationen sammeln"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Wait_Text
        '
        Me.Wait_Text.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wait_Text.Location = New System.Drawing.Point(89, 178)
        Me.Wait_Text.Name = "Wait_Text"
        Me.Wait_Text.Size = New System.Drawing.Size(362, 39)
        Me.Wait_Text.TabIndex = 17
        Me.Wait_Text.Text = "Systeminformationen werden zusammen getragen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dieser Vorgang kann einige Minuten in Anspruch" & _
            " nehmen..."
        Me.Wait_Text.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Wait_Text.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(146, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(238, 18)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Looking up for MSInfo & DxDiag..."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 200
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(516, 17)
        Me.Label4.TabIndex = 20
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(479, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 20)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "V 1.06"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.PP2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Wait_icon)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(555, 291)
        Me.Panel1.TabIndex = 23
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = My.Resources.Resources.TalnoDex3
        Me.PictureBox2.Location = New System.Drawing.Point(537, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(19, 216)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'PP2
        '
        Me.PP2.Image = My.Resources.Resources.Z12
        Me.PP2.Location = New System.Drawing.Point(238, 14)
        Me.PP2.Name = "PP2"
        Me.PP2.Size = New System.Drawing.Size(52, 86)
        Me.PP2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PP2.TabIndex = 23
        Me.PP2.TabStop = False
        Me.PP2.Visible = False
        '
        'Wait_icon
        '
        Me.Wait_icon.Image = My.Resources.Resources.ani_loader
        Me.Wait_icon.Location = New System.Drawing.Point(245, 105)
        Me.Wait_icon.Name = "Wait_icon"
        Me.Wait_icon.Size = New System.Drawing.Size(37, 35)
        Me.Wait_icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Wait_icon.TabIndex = 16
        Me.Wait_icon.TabStop = False
        Me.Wait_icon.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(495, 192)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OK_Icon
        '
        Me.OK_Icon.Image = My.Resources.Resources.check
        Me.OK_Icon.Location = New System.Drawing.Point(235, 54)
        Me.OK_Icon.Name = "OK_Icon"
        Me.OK_Icon.Size = New System.Drawing.Size(60, 60)
        Me.OK_Icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.OK_Icon.TabIndex = 19
        Me.OK_Icon.TabStop = False
        Me.OK_Icon.Visible = False
        '
        'DS
        '
        Me.DS.Image = My.Resources.Resources.ds_logo
        Me.DS.Location = New System.Drawing.Point(18, 10)
        Me.DS.Name = "DS"
        Me.DS.Size = New System.Drawing.Size(123, 47)
        Me.DS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DS.TabIndex = 14
        Me.DS.TabStop = False
        Me.DS.Visible = False
        '
        'KM
        '
        Me.KM.Image = My.Resources.Resources.km_logo
        Me.KM.Location = New System.Drawing.Point(19, 12)
        Me.KM.Name = "KM"
        Me.KM.Size = New System.Drawing.Size(163, 14)
        Me.KM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.KM.TabIndex = 12
        Me.KM.TabStop = False
        '
        'frm_F1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(555, 291)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.OK_Icon)
        Me.Controls.Add(Me.Wait_Text)
        Me.Controls.Add(Me.DS)
        Me.Controls.Add(Me.KM)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_F1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CalsaNo V1.06"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wait_icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OK_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DS As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents KM As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Wait_Text As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OK_Icon As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Wait_icon As System.Windows.Forms.PictureBox
    Friend WithEvents PP2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
