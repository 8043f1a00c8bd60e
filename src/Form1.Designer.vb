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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.HAFTAICI_BT = New System.Windows.Forms.Button()
        Me.SAAT_TEXT = New System.Windows.Forms.TextBox()
        Me.TARIH_TEXT = New System.Windows.Forms.TextBox()
        Me.GUN_TEXT = New System.Windows.Forms.TextBox()
        Me.PAZAR_BT = New System.Windows.Forms.Button()
        Me.CUMARTESI_BT = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GONDER_BUTON = New System.Windows.Forms.Button()
        Me.COM = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.CUMA_BT = New System.Windows.Forms.Button()
        Me.COMPORT = New System.Windows.Forms.ComboBox()
        Me.HICI_ZIL_ADET = New System.Windows.Forms.ComboBox()
        Me.CUMA_ZIL_ADET = New System.Windows.Forms.ComboBox()
        Me.CMRTS_ZIL_ADET = New System.Windows.Forms.ComboBox()
        Me.PAZAR_ZIL_ADET = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.HICI_ZIL_SURE = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.YUKLENIYOR = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CUMA_ZIL_SURE = New System.Windows.Forms.ComboBox()
        Me.CMRTS_ZIL_SURE = New System.Windows.Forms.ComboBox()
        Me.PAZAR_ZIL_SURE = New System.Windows.Forms.ComboBox()
        Me.SIRALA = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'SerialPort1
        '
        Me.SerialPort1.ReadTimeout = 2000
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'HAFTAICI_BT
        '
        Me.HAFTAICI_BT.BackColor = System.Drawing.Color.Green
        Me.HAFTAICI_BT.Location = New System.Drawing.Point(496, 12)
        Me.HAFTAICI_BT.Name = "HAFTAICI_BT"
        Me.HAFTAICI_BT.Size = New System.Drawing.Size(90, 29)
        Me.HAFTAICI_BT.TabIndex = 12
        Me.HAFTAICI_BT.Text = "HAFTA İÇİ"
        Me.HAFTAICI_BT.UseVisualStyleBackColor = False
        '
        'SAAT_TEXT
        '
        Me.SAAT_TEXT.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.SAAT_TEXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SAAT_TEXT.ForeColor = System.Drawing.Color.DarkBlue
        Me.SAAT_TEXT.Location = New System.Drawing.Point(496, 153)
        Me.SAAT_TEXT.Name = "SAAT_TEXT"
        Me.SAAT_TEXT.Size = New System.Drawing.Size(90, 22)
        Me.SAAT_TEXT.TabIndex = 20
        Me.SAAT_TEXT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TARIH_TEXT
        '
        Me.TARIH_TEXT.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TARIH_TEXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TARIH_TEXT.ForeColor = System.Drawing.Color.DarkBlue
        Me.TARIH_TEXT.Location = New System.Drawing.Point(496, 181)
        Me.TARIH_TEXT.Name = "TARIH_TEXT"
        Me.TARIH_TEXT.Size = New System.Drawing.Size(90, 22)
        Me.TARIH_TEXT.TabIndex = 21
        Me.TARIH_TEXT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GUN_TEXT
        '
        Me.GUN_TEXT.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.GUN_TEXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GUN_TEXT.ForeColor = System.Drawing.Color.DarkBlue
        Me.GUN_TEXT.Location = New System.Drawing.Point(496, 209)
        Me.GUN_TEXT.Name = "GUN_TEXT"
        Me.GUN_TEXT.Size = New System.Drawing.Size(90, 22)
        Me.GUN_TEXT.TabIndex = 22
        Me.GUN_TEXT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PAZAR_BT
        '
        Me.PAZAR_BT.BackColor = System.Drawing.Color.Green
        Me.PAZAR_BT.Location = New System.Drawing.Point(496, 117)
        Me.PAZAR_BT.Name = "PAZAR_BT"
        Me.PAZAR_BT.Size = New System.Drawing.Size(90, 29)
        Me.PAZAR_BT.TabIndex = 28
        Me.PAZAR_BT.Text = "PAZAR"
        Me.PAZAR_BT.UseVisualStyleBackColor = False
        '
        'CUMARTESI_BT
        '
        Me.CUMARTESI_BT.BackColor = System.Drawing.Color.Green
        Me.CUMARTESI_BT.Location = New System.Drawing.Point(496, 82)
        Me.CUMARTESI_BT.Name = "CUMARTESI_BT"
        Me.CUMARTESI_BT.Size = New System.Drawing.Size(90, 29)
        Me.CUMARTESI_BT.TabIndex = 27
        Me.CUMARTESI_BT.Text = "CUMARTESİ"
        Me.CUMARTESI_BT.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Green
        Me.Button2.Location = New System.Drawing.Point(496, 335)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 41)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "CIHAZDAN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " OKU"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GONDER_BUTON
        '
        Me.GONDER_BUTON.BackColor = System.Drawing.Color.Green
        Me.GONDER_BUTON.Location = New System.Drawing.Point(496, 289)
        Me.GONDER_BUTON.Name = "GONDER_BUTON"
        Me.GONDER_BUTON.Size = New System.Drawing.Size(90, 41)
        Me.GONDER_BUTON.TabIndex = 32
        Me.GONDER_BUTON.Text = "CİHAZA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GÖNDER"
        Me.ToolTip1.SetToolTip(Me.GONDER_BUTON, "BİLGİSAYARIN " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAAT VE TARIH " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AYARLARINI " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GUNCELLEMEYI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "UNUTMAYINIZ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.GONDER_BUTON.UseVisualStyleBackColor = False
        '
        'COM
        '
        Me.COM.AutoSize = True
        Me.COM.Location = New System.Drawing.Point(297, 12)
        Me.COM.Name = "COM"
        Me.COM.Size = New System.Drawing.Size(59, 13)
        Me.COM.TabIndex = 291
        Me.COM.Text = "CMPORT"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(496, 261)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(90, 22)
        Me.ProgressBar1.TabIndex = 292
        Me.ProgressBar1.Visible = False
        '
        'CUMA_BT
        '
        Me.CUMA_BT.BackColor = System.Drawing.Color.Green
        Me.CUMA_BT.Location = New System.Drawing.Point(496, 47)
        Me.CUMA_BT.Name = "CUMA_BT"
        Me.CUMA_BT.Size = New System.Drawing.Size(90, 29)
        Me.CUMA_BT.TabIndex = 293
        Me.CUMA_BT.Text = "CUMA"
        Me.CUMA_BT.UseVisualStyleBackColor = False
        '
        'COMPORT
        '
        Me.COMPORT.FormattingEnabled = True
        Me.COMPORT.Location = New System.Drawing.Point(362, 6)
        Me.COMPORT.Name = "COMPORT"
        Me.COMPORT.Size = New System.Drawing.Size(65, 21)
        Me.COMPORT.TabIndex = 19
        '
        'HICI_ZIL_ADET
        '
        Me.HICI_ZIL_ADET.FormattingEnabled = True
        Me.HICI_ZIL_ADET.ItemHeight = 13
        Me.HICI_ZIL_ADET.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.HICI_ZIL_ADET.Location = New System.Drawing.Point(452, 20)
        Me.HICI_ZIL_ADET.Name = "HICI_ZIL_ADET"
        Me.HICI_ZIL_ADET.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HICI_ZIL_ADET.Size = New System.Drawing.Size(40, 21)
        Me.HICI_ZIL_ADET.TabIndex = 298
        '
        'CUMA_ZIL_ADET
        '
        Me.CUMA_ZIL_ADET.FormattingEnabled = True
        Me.CUMA_ZIL_ADET.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.CUMA_ZIL_ADET.Location = New System.Drawing.Point(452, 55)
        Me.CUMA_ZIL_ADET.Name = "CUMA_ZIL_ADET"
        Me.CUMA_ZIL_ADET.Size = New System.Drawing.Size(40, 21)
        Me.CUMA_ZIL_ADET.TabIndex = 299
        '
        'CMRTS_ZIL_ADET
        '
        Me.CMRTS_ZIL_ADET.FormattingEnabled = True
        Me.CMRTS_ZIL_ADET.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.CMRTS_ZIL_ADET.Location = New System.Drawing.Point(452, 90)
        Me.CMRTS_ZIL_ADET.Name = "CMRTS_ZIL_ADET"
        Me.CMRTS_ZIL_ADET.Size = New System.Drawing.Size(40, 21)
        Me.CMRTS_ZIL_ADET.TabIndex = 300
        '
        'PAZAR_ZIL_ADET
        '
        Me.PAZAR_ZIL_ADET.FormattingEnabled = True
        Me.PAZAR_ZIL_ADET.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.PAZAR_ZIL_ADET.Location = New System.Drawing.Point(452, 125)
        Me.PAZAR_ZIL_ADET.Name = "PAZAR_ZIL_ADET"
        Me.PAZAR_ZIL_ADET.Size = New System.Drawing.Size(40, 21)
        Me.PAZAR_ZIL_ADET.TabIndex = 301
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(449, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 306
        Me.Label2.Text = "ADET"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkLabel1.Location = New System.Drawing.Point(213, 363)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(135, 13)
        Me.LinkLabel1.TabIndex = 393
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Teknik Destek Sayfası"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkLabel2.Location = New System.Drawing.Point(79, 363)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(113, 13)
        Me.LinkLabel2.TabIndex = 394
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "www.alvinix.com"
        '
        'HICI_ZIL_SURE
        '
        Me.HICI_ZIL_SURE.FormattingEnabled = True
        Me.HICI_ZIL_SURE.Items.AddRange(New Object() {"04", "05", "06", "07", "08", "09", "10"})
        Me.HICI_ZIL_SURE.Location = New System.Drawing.Point(213, 6)
        Me.HICI_ZIL_SURE.Name = "HICI_ZIL_SURE"
        Me.HICI_ZIL_SURE.Size = New System.Drawing.Size(40, 21)
        Me.HICI_ZIL_SURE.TabIndex = 395
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(143, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 396
        Me.Label1.Text = "ZIL SURE"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(451, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 397
        Me.Label4.Text = "SAAT"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(449, 186)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 398
        Me.Label5.Text = "TARIH"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(451, 214)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 399
        Me.Label6.Text = "GUN"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'YUKLENIYOR
        '
        Me.YUKLENIYOR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.YUKLENIYOR.AutoSize = True
        Me.YUKLENIYOR.ForeColor = System.Drawing.Color.Maroon
        Me.YUKLENIYOR.Location = New System.Drawing.Point(500, 245)
        Me.YUKLENIYOR.Name = "YUKLENIYOR"
        Me.YUKLENIYOR.Size = New System.Drawing.Size(86, 13)
        Me.YUKLENIYOR.TabIndex = 400
        Me.YUKLENIYOR.Text = "YUKLENIYOR"
        Me.YUKLENIYOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 10
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CUMA_ZIL_SURE
        '
        Me.CUMA_ZIL_SURE.FormattingEnabled = True
        Me.CUMA_ZIL_SURE.Items.AddRange(New Object() {"04", "05", "06", "07", "08", "09", "10"})
        Me.CUMA_ZIL_SURE.Location = New System.Drawing.Point(99, 6)
        Me.CUMA_ZIL_SURE.Name = "CUMA_ZIL_SURE"
        Me.CUMA_ZIL_SURE.Size = New System.Drawing.Size(40, 21)
        Me.CUMA_ZIL_SURE.TabIndex = 401
        Me.CUMA_ZIL_SURE.Visible = False
        '
        'CMRTS_ZIL_SURE
        '
        Me.CMRTS_ZIL_SURE.FormattingEnabled = True
        Me.CMRTS_ZIL_SURE.Items.AddRange(New Object() {"04", "05", "06", "07", "08", "09", "10"})
        Me.CMRTS_ZIL_SURE.Location = New System.Drawing.Point(55, 6)
        Me.CMRTS_ZIL_SURE.Name = "CMRTS_ZIL_SURE"
        Me.CMRTS_ZIL_SURE.Size = New System.Drawing.Size(40, 21)
        Me.CMRTS_ZIL_SURE.TabIndex = 402
        Me.CMRTS_ZIL_SURE.Visible = False
        '
        'PAZAR_ZIL_SURE
        '
        Me.PAZAR_ZIL_SURE.FormattingEnabled = True
        Me.PAZAR_ZIL_SURE.Items.AddRange(New Object() {"04", "05", "06", "07", "08", "09", "10"})
        Me.PAZAR_ZIL_SURE.Location = New System.Drawing.Point(11, 6)
        Me.PAZAR_ZIL_SURE.Name = "PAZAR_ZIL_SURE"
        Me.PAZAR_ZIL_SURE.Size = New System.Drawing.Size(40, 21)
        Me.PAZAR_ZIL_SURE.TabIndex = 403
        Me.PAZAR_ZIL_SURE.Visible = False
        '
        'SIRALA
        '
        Me.SIRALA.BackColor = System.Drawing.Color.LightSkyBlue
        Me.SIRALA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Bold)
        Me.SIRALA.Location = New System.Drawing.Point(435, 353)
        Me.SIRALA.Name = "SIRALA"
        Me.SIRALA.Size = New System.Drawing.Size(57, 23)
        Me.SIRALA.TabIndex = 404
        Me.SIRALA.Text = "SIRALA"
        Me.SIRALA.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ClientSize = New System.Drawing.Size(601, 381)
        Me.Controls.Add(Me.SIRALA)
        Me.Controls.Add(Me.PAZAR_ZIL_SURE)
        Me.Controls.Add(Me.CMRTS_ZIL_SURE)
        Me.Controls.Add(Me.CUMA_ZIL_SURE)
        Me.Controls.Add(Me.YUKLENIYOR)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.HICI_ZIL_SURE)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PAZAR_ZIL_ADET)
        Me.Controls.Add(Me.CMRTS_ZIL_ADET)
        Me.Controls.Add(Me.CUMA_ZIL_ADET)
        Me.Controls.Add(Me.HICI_ZIL_ADET)
        Me.Controls.Add(Me.CUMA_BT)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.COM)
        Me.Controls.Add(Me.GONDER_BUTON)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PAZAR_BT)
        Me.Controls.Add(Me.CUMARTESI_BT)
        Me.Controls.Add(Me.GUN_TEXT)
        Me.Controls.Add(Me.TARIH_TEXT)
        Me.Controls.Add(Me.SAAT_TEXT)
        Me.Controls.Add(Me.COMPORT)
        Me.Controls.Add(Me.HAFTAICI_BT)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İşbaşı Mola Paydos  Yükleme Programı  (V5.01)"
        Me.TransparencyKey = System.Drawing.Color.Blue
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents HAFTAICI_BT As System.Windows.Forms.Button
    Friend WithEvents SAAT_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents TARIH_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents GUN_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents PAZAR_BT As System.Windows.Forms.Button
    Friend WithEvents CUMARTESI_BT As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GONDER_BUTON As System.Windows.Forms.Button
    Friend WithEvents COM As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CUMA_BT As System.Windows.Forms.Button
    Private WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents COMPORT As System.Windows.Forms.ComboBox
    Friend WithEvents HICI_ZIL_ADET As System.Windows.Forms.ComboBox
    Friend WithEvents CUMA_ZIL_ADET As System.Windows.Forms.ComboBox
    Friend WithEvents CMRTS_ZIL_ADET As System.Windows.Forms.ComboBox
    Friend WithEvents PAZAR_ZIL_ADET As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents HICI_ZIL_SURE As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents YUKLENIYOR As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CUMA_ZIL_SURE As System.Windows.Forms.ComboBox
    Friend WithEvents CMRTS_ZIL_SURE As System.Windows.Forms.ComboBox
    Friend WithEvents PAZAR_ZIL_SURE As System.Windows.Forms.ComboBox
    Friend WithEvents SIRALA As System.Windows.Forms.Button

End Class
