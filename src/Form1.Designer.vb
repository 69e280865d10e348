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
        Me.browse = New System.Windows.Forms.Button
        Me.filePath = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.translate = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.status = New System.Windows.Forms.ToolStripStatusLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.beginTag = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.stopTag = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.startTag = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.trans = New System.Windows.Forms.Button
        Me.sourceLanguage = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.destLanguage = New System.Windows.Forms.ComboBox
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'browse
        '
        Me.browse.Location = New System.Drawing.Point(399, 10)
        Me.browse.Name = "browse"
        Me.browse.Size = New System.Drawing.Size(75, 23)
        Me.browse.TabIndex = 0
        Me.browse.Text = "Browse"
        Me.browse.UseVisualStyleBackColor = True
        '
        'filePath
        '
        Me.filePath.Location = New System.Drawing.Point(69, 12)
        Me.filePath.Name = "filePath"
        Me.filePath.Size = New System.Drawing.Size(324, 20)
        Me.filePath.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "File Path"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'translate
        '
        Me.translate.Location = New System.Drawing.Point(648, 121)
        Me.translate.Name = "translate"
        Me.translate.Size = New System.Drawing.Size(85, 72)
        Me.translate.TabIndex = 7
        Me.translate.Text = "Find Strings"
        Me.translate.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 131)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(482, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'status
        '
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(52, 17)
        Me.status.Text = "Loading.."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Tag begin"
        '
        'beginTag
        '
        Me.beginTag.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.beginTag.Location = New System.Drawing.Point(69, 38)
        Me.beginTag.Name = "beginTag"
        Me.beginTag.Size = New System.Drawing.Size(135, 20)
        Me.beginTag.TabIndex = 9
        Me.beginTag.Text = "<String "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Stop tag"
        '
        'stopTag
        '
        Me.stopTag.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.stopTag.Location = New System.Drawing.Point(69, 90)
        Me.stopTag.Name = "stopTag"
        Me.stopTag.Size = New System.Drawing.Size(135, 20)
        Me.stopTag.TabIndex = 11
        Me.stopTag.Text = "</String>"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Start tag"
        '
        'startTag
        '
        Me.startTag.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.startTag.Location = New System.Drawing.Point(69, 64)
        Me.startTag.Name = "startTag"
        Me.startTag.Size = New System.Drawing.Size(135, 20)
        Me.startTag.TabIndex = 13
        Me.startTag.Text = ">"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(598, 43)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(155, 72)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "REPLACE STRINGS AND CREATE NEW FILE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'trans
        '
        Me.trans.Location = New System.Drawing.Point(210, 95)
        Me.trans.Name = "trans"
        Me.trans.Size = New System.Drawing.Size(264, 26)
        Me.trans.TabIndex = 18
        Me.trans.Text = "Translate"
        Me.trans.UseVisualStyleBackColor = True
        '
        'sourceLanguage
        '
        Me.sourceLanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.sourceLanguage.FormattingEnabled = True
        Me.sourceLanguage.Items.AddRange(New Object() {"af Afrikaans", "ak Akan", "sq Albanian", "am Amharic", "ar Arabic", "hy Armenian", "az Azerbaijani", "eu Basque", "be Belarusian", "bem Bemba", "bn Bengali", "bh Bihari", "xx-bork Bork, bork, bork!", "bs Bosnian", "br Breton", "bg Bulgarian", "km Cambodian", "ca Catalan", "chr Cherokee", "ny Chichewa", "zh-CN Chinese (Simplified)", "co Corsican", "hr Croatian", "cs Czech", "da Danish", "nl Dutch", "xx-elmer Elmer Fudd", "en English", "eo Esperanto", "et Estonian", "ee Ewe", "fo Faroese", "tl Filipino", "fi Finnish", "fr French", "fy Frisian", "gaa Ga", "gl Galician", "ka Georgian", "de German", "el Greek", "gn Guarani", "gu Gujarati", "xx-hacker Hacker", "ht Haitian Creole", "ha Hausa", "haw Hawaiian", "iw Hebrew", "hi Hindi", "hu Hungarian", "is Icelandic", "ig Igbo", "id Indonesian", "ia Interlingua", "ga Irish", "it Italian", "ja Japanese", "jw Javanese", "kn Kannada", "kk Kazakh", "rw Kinyarwanda", "rn Kirundi", "xx-klingon Klingon", "kg Kongo", "ko Korean", "kri Krio (Sierra Leone)", "ku Kurdish", "ckb Kurdish (Soranî)", "ky Kyrgyz", "lo Laothian", "la Latin", "lv Latvian", "ln Lingala", "lt Lithuanian", "loz Lozi", "lg Luganda", "ach Luo", "mk Macedonian", "mg Malagasy", "ms Malay", "ml Malayalam", "mt Maltese", "mi Maori", "mr Marathi", "mfe Mauritian Creole", "mo Moldavian", "mn Mongolian", "sr-ME Montenegrin", "ne Nepali", "pcm Nigerian Pidgin", "nso Northern Sotho", "no Norwegian", "nn Norwegian (Nynorsk)", "oc Occitan", "or Oriya", "om Oromo", "ps Pashto", "fa Persian", "xx-pirate Pirate", "pl Polish", "pt-BR Portuguese (Brazil)", "pt-PT Portuguese (Portugal)", "pa Punjabi", "qu Quechua", "ro Romanian", "rm Romansh", "nyn Runyakitara", "ru Russian", "gd Scots Gaelic", "sr Serbian", "sh Serbo-Croatian", "st Sesotho", "tn Setswana", "crs Seychellois Creole", "sn Shona", "sd Sindhi", "si Sinhalese", "sk Slovak", "sl Slovenian", "so Somali", "es Spanish", "es-419 Spanish (Latin American)", "su Sundanese", "sw Swahili", "sv Swedish", "tg Tajik", "ta Tamil", "tt Tatar", "te Telugu", "th Thai", "ti Tigrinya", "to Tonga", "lua Tshiluba", "tum Tumbuka", "tr Turkish", "tk Turkmen", "tw Twi", "ug Uighur", "uk Ukrainian", "ur Urdu", "uz Uzbek", "vi Vietnamese", "cy Welsh", "wo Wolof", "xh Xhosa", "yi Yiddish", "yo Yoruba", "zu Zulu"})
        Me.sourceLanguage.Location = New System.Drawing.Point(337, 41)
        Me.sourceLanguage.Name = "sourceLanguage"
        Me.sourceLanguage.Size = New System.Drawing.Size(135, 21)
        Me.sourceLanguage.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(239, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Source Language"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(239, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Dest Language"
        '
        'destLanguage
        '
        Me.destLanguage.FormattingEnabled = True
        Me.destLanguage.Items.AddRange(New Object() {"af Afrikaans", "ak Akan", "sq Albanian", "am Amharic", "ar Arabic", "hy Armenian", "az Azerbaijani", "eu Basque", "be Belarusian", "bem Bemba", "bn Bengali", "bh Bihari", "xx-bork Bork, bork, bork!", "bs Bosnian", "br Breton", "bg Bulgarian", "km Cambodian", "ca Catalan", "chr Cherokee", "ny Chichewa", "zh-CN Chinese (Simplified)", "zh-TW Chinese (Traditional)", "co Corsican", "hr Croatian", "cs Czech", "da Danish", "nl Dutch", "xx-elmer Elmer Fudd", "en English", "eo Esperanto", "et Estonian", "ee Ewe", "fo Faroese", "tl Filipino", "fi Finnish", "fr French", "fy Frisian", "gaa Ga", "gl Galician", "ka Georgian", "de German", "el Greek", "gn Guarani", "gu Gujarati", "xx-hacker Hacker", "ht Haitian Creole", "ha Hausa", "haw Hawaiian", "iw Hebrew", "hi Hindi", "hu Hungarian", "is Icelandic", "ig Igbo", "id Indonesian", "ia Interlingua", "ga Irish", "it Italian", "ja Japanese", "jw Javanese", "kn Kannada", "kk Kazakh", "rw Kinyarwanda", "rn Kirundi", "xx-klingon Klingon", "kg Kongo", "ko Korean", "kri Krio (Sierra Leone)", "ku Kurdish", "ckb Kurdish (Soranî)", "ky Kyrgyz", "lo Laothian", "la Latin", "lv Latvian", "ln Lingala", "lt Lithuanian", "loz Lozi", "lg Luganda", "ach Luo", "mk Macedonian", "mg Malagasy", "ms Malay", "ml Malayalam", "mt Maltese", "mi Maori", "mr Marathi", "mfe Mauritian Creole", "mo Moldavian", "mn Mongolian", "sr-ME Montenegrin", "ne Nepali", "pcm Nigerian Pidgin", "nso Northern Sotho", "no Norwegian", "nn Norwegian (Nynorsk)", "oc Occitan", "or Oriya", "om Oromo", "ps Pashto", "fa Persian", "xx-pirate Pirate", "pl Polish", "pt-BR Portuguese (Brazil)", "pt-PT Portuguese (Portugal)", "pa Punjabi", "qu Quechua", "ro Romanian", "rm Romansh", "nyn Runyakitara", "ru Russian", "gd Scots Gaelic", "sr Serbian", "sh Serbo-Croatian", "st Sesotho", "tn Setswana", "crs Seychellois Creole", "sn Shona", "sd Sindhi", "si Sinhalese", "sk Slovak", "sl Slovenian", "so Somali", "es Spanish", "es-419 Spanish (Latin American)", "su Sundanese", "sw Swahili", "sv Swedish", "tg Tajik", "ta Tamil", "tt Tatar", "te Telugu", "th Thai", "ti Tigrinya", "to Tonga", "lua Tshiluba", "tum Tumbuka", "tr Turkish", "tk Turkmen", "tw Twi", "ug Uighur", "uk Ukrainian", "ur Urdu", "uz Uzbek", "vi Vietnamese", "cy Welsh", "wo Wolof", "xh Xhosa", "yi Yiddish", "yo Yoruba", "zu Zulu"})
        Me.destLanguage.Location = New System.Drawing.Point(337, 68)
        Me.destLanguage.Name = "destLanguage"
        Me.destLanguage.Size = New System.Drawing.Size(135, 21)
        Me.destLanguage.TabIndex = 21
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 153)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.destLanguage)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.sourceLanguage)
        Me.Controls.Add(Me.trans)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.startTag)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.stopTag)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.beginTag)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.translate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.filePath)
        Me.Controls.Add(Me.browse)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Locale file translator by Jane Doe"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents browse As System.Windows.Forms.Button
    Friend WithEvents filePath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents translate As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents beginTag As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents stopTag As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents startTag As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents trans As System.Windows.Forms.Button
    Friend WithEvents sourceLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents destLanguage As System.Windows.Forms.ComboBox

End Class
