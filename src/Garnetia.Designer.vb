<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Garnetia
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Garnetia))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerzeichnisseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnzahlLabelsLinie2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ChargeLinie2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnSpeichernLinie2 = New System.Windows.Forms.Button()
        Me.btnSpeichernLinie1 = New System.Windows.Forms.Button()
        Me.AnzahlLabelsLinie1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ChargeLinie1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.neueCharge1 = New System.Windows.Forms.Button()
        Me.neueCharge2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(839, 29)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EinstellungenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(62, 25)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerzeichnisseToolStripMenuItem})
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Size = New System.Drawing.Size(196, 26)
        Me.EinstellungenToolStripMenuItem.Text = "Einstellungen"
        '
        'VerzeichnisseToolStripMenuItem
        '
        Me.VerzeichnisseToolStripMenuItem.Name = "VerzeichnisseToolStripMenuItem"
        Me.VerzeichnisseToolStripMenuItem.Size = New System.Drawing.Size(198, 26)
        Me.VerzeichnisseToolStripMenuItem.Text = "Verzeichnisse"
        '
        'AnzahlLabelsLinie2
        '
        Me.AnzahlLabelsLinie2.Enabled = False
        Me.AnzahlLabelsLinie2.Location = New System.Drawing.Point(615, 322)
        Me.AnzahlLabelsLinie2.Name = "AnzahlLabelsLinie2"
        Me.AnzahlLabelsLinie2.Size = New System.Drawing.Size(52, 22)
        Me.AnzahlLabelsLinie2.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 19.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(450, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(293, 113)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Anlage Linie 2"
        '
        'ChargeLinie2
        '
        Me.ChargeLinie2.Location = New System.Drawing.Point(615, 238)
        Me.ChargeLinie2.MaxLength = 8
        Me.ChargeLinie2.Name = "ChargeLinie2"
        Me.ChargeLinie2.Size = New System.Drawing.Size(100, 22)
        Me.ChargeLinie2.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(450, 322)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(159, 25)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Anzahl Etiketten:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(450, 235)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 25)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Charge:"
        '
        'btnSpeichernLinie2
        '
        Me.btnSpeichernLinie2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpeichernLinie2.Location = New System.Drawing.Point(615, 421)
        Me.btnSpeichernLinie2.Name = "btnSpeichernLinie2"
        Me.btnSpeichernLinie2.Size = New System.Drawing.Size(124, 60)
        Me.btnSpeichernLinie2.TabIndex = 18
        Me.btnSpeichernLinie2.Text = "Speichern"
        Me.btnSpeichernLinie2.UseVisualStyleBackColor = True
        '
        'btnSpeichernLinie1
        '
        Me.btnSpeichernLinie1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpeichernLinie1.Location = New System.Drawing.Point(192, 421)
        Me.btnSpeichernLinie1.Name = "btnSpeichernLinie1"
        Me.btnSpeichernLinie1.Size = New System.Drawing.Size(124, 60)
        Me.btnSpeichernLinie1.TabIndex = 12
        Me.btnSpeichernLinie1.Text = "Speichern"
        Me.btnSpeichernLinie1.UseVisualStyleBackColor = True
        '
        'AnzahlLabelsLinie1
        '
        Me.AnzahlLabelsLinie1.Enabled = False
        Me.AnzahlLabelsLinie1.Location = New System.Drawing.Point(192, 330)
        Me.AnzahlLabelsLinie1.Name = "AnzahlLabelsLinie1"
        Me.AnzahlLabelsLinie1.Size = New System.Drawing.Size(60, 22)
        Me.AnzahlLabelsLinie1.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 19.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(36, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(229, 46)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Anlage Linie 1"
        '
        'ChargeLinie1
        '
        Me.ChargeLinie1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChargeLinie1.Location = New System.Drawing.Point(192, 239)
        Me.ChargeLinie1.MaxLength = 8
        Me.ChargeLinie1.Name = "ChargeLinie1"
        Me.ChargeLinie1.Size = New System.Drawing.Size(100, 22)
        Me.ChargeLinie1.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(36, 327)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(159, 25)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Anzahl Etiketten:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 239)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 25)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Charge:"
        '
        'neueCharge1
        '
        Me.neueCharge1.AutoSize = True
        Me.neueCharge1.Enabled = False
        Me.neueCharge1.Location = New System.Drawing.Point(36, 421)
        Me.neueCharge1.Name = "neueCharge1"
        Me.neueCharge1.Size = New System.Drawing.Size(145, 60)
        Me.neueCharge1.TabIndex = 24
        Me.neueCharge1.Text = "Neue Charge"
        Me.neueCharge1.UseVisualStyleBackColor = True
        '
        'neueCharge2
        '
        Me.neueCharge2.Enabled = False
        Me.neueCharge2.Location = New System.Drawing.Point(450, 421)
        Me.neueCharge2.Name = "neueCharge2"
        Me.neueCharge2.Size = New System.Drawing.Size(143, 60)
        Me.neueCharge2.TabIndex = 25
        Me.neueCharge2.Text = "Neue Charge"
        Me.neueCharge2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(736, 288)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 26
        Me.Button1.Text = "CS Quit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(36, 499)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(275, 17)
        Me.ProgressBar1.TabIndex = 27
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(450, 499)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(288, 17)
        Me.ProgressBar2.TabIndex = 27
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(189, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 17)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Label7"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(616, 264)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 17)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Label8"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(750, 148)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 32
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(352, 499)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 17)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Label9"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(334, 464)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 17)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Total Counter"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'Garnetia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Linen
        Me.ClientSize = New System.Drawing.Size(839, 567)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.neueCharge2)
        Me.Controls.Add(Me.neueCharge1)
        Me.Controls.Add(Me.AnzahlLabelsLinie2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ChargeLinie2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnSpeichernLinie2)
        Me.Controls.Add(Me.btnSpeichernLinie1)
        Me.Controls.Add(Me.AnzahlLabelsLinie1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ChargeLinie1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Garnetia"
        Me.Text = "GarneTia SFS - G01872 V1.0.3"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AnzahlLabelsLinie2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ChargeLinie2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSpeichernLinie2 As System.Windows.Forms.Button
    Friend WithEvents btnSpeichernLinie1 As System.Windows.Forms.Button
    Friend WithEvents AnzahlLabelsLinie1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ChargeLinie1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerzeichnisseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents neueCharge1 As System.Windows.Forms.Button
    Friend WithEvents neueCharge2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon

End Class
