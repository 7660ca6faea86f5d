Namespace LANDEZO.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LanguageEditor
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LanguageEditor))
        Me.lvLanGrid = New System.Windows.Forms.ListView
        Me.fEnglish = New System.Windows.Forms.ColumnHeader
        Me.fLocal = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnInfo = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbBaseLan = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cmbLocalLan = New System.Windows.Forms.ComboBox
        Me.txtLanguageFile = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Button1 = New System.Windows.Forms.Button
        Me.lblFlag = New System.Windows.Forms.Label
        Me.imgFlags = New System.Windows.Forms.ImageList(Me.components)
        Me.cmbFlags = New System.Windows.Forms.ComboBox
        Me.picFlag = New System.Windows.Forms.PictureBox
        Me.txtPNGFile = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.hlpForm = New System.Windows.Forms.HelpProvider
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.picFlag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvLanGrid
        '
        Me.lvLanGrid.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.fEnglish, Me.fLocal})
        Me.lvLanGrid.LabelEdit = True
        Me.lvLanGrid.Location = New System.Drawing.Point(15, 112)
        Me.lvLanGrid.Name = "lvLanGrid"
        Me.lvLanGrid.Size = New System.Drawing.Size(629, 348)
        Me.lvLanGrid.TabIndex = 0
        Me.lvLanGrid.UseCompatibleStateImageBehavior = False
        Me.lvLanGrid.View = System.Windows.Forms.View.Details
        '
        'fEnglish
        '
        Me.fEnglish.Text = "English"
        Me.fEnglish.Width = 298
        '
        'fLocal
        '
        Me.fLocal.Text = "Local"
        Me.fLocal.Width = 306
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Local Language:"
        '
        'btnInfo
        '
        Me.btnInfo.Location = New System.Drawing.Point(572, 7)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(69, 24)
        Me.btnInfo.TabIndex = 3
        Me.btnInfo.Text = "&Info"
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(575, 518)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(69, 30)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(500, 518)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(69, 30)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Base Language:"
        '
        'cmbBaseLan
        '
        Me.cmbBaseLan.DisplayMember = "Text"
        Me.cmbBaseLan.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBaseLan.FormattingEnabled = True
        Me.cmbBaseLan.ItemHeight = 15
        Me.cmbBaseLan.Location = New System.Drawing.Point(105, 45)
        Me.cmbBaseLan.Name = "cmbBaseLan"
        Me.cmbBaseLan.Size = New System.Drawing.Size(443, 21)
        Me.cmbBaseLan.TabIndex = 9
        '
        'cmbLocalLan
        '
        Me.cmbLocalLan.FormattingEnabled = True
        Me.cmbLocalLan.Items.AddRange(New Object() {"af-ZA 0x0436 Afrikaans–Südafrika", "sq-AL 0x041C Albanisch–Albanien", "ar-DZ 0x1401 Arabisch–Algerien", "ar-BH 0x3C01 Arabisch–Bahrain", "ar-EG 0x0C01 Arabisch–Ägypten", "ar-IQ 0x0801 Arabisch–Irak", "ar-JO 0x2C01 Arabisch–Jordanien", "ar-KW 0x3401 Arabisch–Kuwait", "ar-LB 0x3001 Arabisch–Libanon", "ar-LY 0x1001 Arabisch–Libyen", "ar-MA 0x1801 Arabisch–Marokko", "ar-OM 0x2001 Arabisch–Oman", "ar-QA 0x4001 Arabisch–Katar", "ar-SA 0x0401 Arabisch–Saudi-Arabien", "ar-SY 0x2801 Arabisch–Syrien", "ar-TN 0x1C01 Arabisch–Tunesien", "ar-AE 0x3801 Arabisch–VereinigteArabischeEmirate", "ar-YE 0x2401 Arabisch–Jemen", "hy-AM 0x042B Armenisch–Armenien", "az-AZ-Cyrl 0x082C Aserbaidschanisch(Kyrillisch)–Aserbaidschan", "az-AZ-Latn 0x042C Aserbaidschanisch(Lateinisch)–Aserbaidschan", "eu-ES 0x042D Baskisch–Baskisch", "be-BY 0x0423 Belarussisch–Belarus", "bg-BG 0x0402 Bulgarisch–Bulgarien", "ca-ES 0x0403 Katalanisch–Katalanisch", "zh-HK 0x0C04 Chinesisch–Hongkong(SAR)", "zh-MO 0x1404 Chinesisch–Macao(S.A.R.)", "zh-CN 0x0804 Chinesisch–China", "zh-CHS 0x0004 Chinesisch(vereinfacht)", "zh-SG 0x1004 Chinesisch–Singapur", "zh-TW 0x0404 Chinesisch–Taiwan", "zh-CHT 0x7C04 Chinesisch(traditionell)", "hr-HR 0x041A Kroatisch–Kroatien", "cs-CZ 0x0405 Tschechisch–TschechischeRepublik", "da-DK 0x0406 Dänisch–Dänemark", "div-MV 0x0465 Dhivehi–Malediven", "nl-BE 0x0813 Niederländisch–Belgien", "nl-NL 0x0413 Niederländisch–Niederlande", "en-AU 0x0C09 Englisch–Australien", "en-BZ 0x2809 Englisch–Belize", "en-CA 0x1009 Englisch–Kanada", "en-CB 0x2409 Englisch–Karibik", "en-IE 0x1809 Englisch–Irland", "en-JM 0x2009 Englisch–Jamaika", "en-NZ 0x1409 Englisch–Neuseeland", "en-PH 0x3409 Englisch–Philippinen", "en-ZA 0x1C09 Englisch–Südafrika", "en-TT 0x2C09 Englisch–TrinidadundTobago", "en-GB 0x0809 Englisch–Großbritannien", "en-US 0x0409 Englisch–USA", "en-ZW 0x3009 Englisch–Simbabwe", "et-EE 0x0425 Estnisch–Estland", "fo-FO 0x0438 Färingisch–Färöer", "fa-IR 0x0429 Farsi–Iran", "fi-FI 0x040B Finnisch–Finnland", "fr-BE 0x080C Französisch–Belgien", "fr-CA 0x0C0C Französisch–Kanada", "fr-FR 0x040C Französisch–Frankreich", "fr-LU 0x140C Französisch–Luxemburg", "fr-MC 0x180C Französisch–Monaco", "fr-CH 0x100C Französisch–Schweiz", "gl-ES 0x0456 Galizisch–Galizisch", "ka-GE 0x0437 Georgisch–Georgien", "de-AT 0x0C07 Deutsch-Österreich", "de-DE 0x0407 Deutsch–Deutschland", "de-LI 0x1407 Deutsch–Liechtenstein", "de-LU 0x1007 Deutsch–Luxemburg", "de-CH 0x0807 Deutsch–Schweiz", "el-GR 0x0408 Griechisch–Griechenland", "gu-IN 0x0447 Gujarati–Indien", "he-IL 0x040D Hebräisch–Israel", "hi-IN 0x0439 Hindi–Indien", "hu-HU 0x040E Ungarisch–Ungarn", "is 0x000F Isländisch", "is-IS 0x040F Isländisch–Island", "id-ID 0x0421 Indonesisch–Indonesien", "it-IT 0x0410 Italienisch–Italien", "it-CH 0x0810 Italienisch–Schweiz", "ja-JP 0x0411 Japanisch–Japan", "kn-IN 0x044B Kannada–Indien", "kk-KZ 0x043F Kasachisch–Kasachstan", "kok-IN 0x0457 Konkani–Indien", "ko-KR 0x0412 Koreanisch–Korea", "ky-KG 0x0440 Kirgisisch–Kirgisistan", "lv-LV 0x0426 Lettisch–Lettland", "lt-LT 0x0427 Litauisch–Litauen", "mk-MK 0x042F Mazedonisch–ehemaligejugoslawischeRepublikMazedonien", "ms-BN 0x083E Malaiisch–BruneiDarussalam", "ms-MY 0x043E Malaiisch–Malaysia", "mr-IN 0x044E Marathi–Indien", "mn-MN 0x0450 Mongolisch–Mongolei", "nb-NO 0x0414 Norwegisch(Bokmål)–Norwegen", "nn-NO 0x0814 Norwegisch(Nynorsk)–Norwegen", "pl-PL 0x0415 Polnisch–Polen", "pt-BR 0x0416 Portugiesisch–Brasilien", "pt-PT 0x0816 Portugiesisch–Portugal", "pa-IN 0x0446 Punjabi–Indien", "ro-RO 0x0418 Rumänisch–Rumänien", "ru-RU 0x0419 Russisch–Russland", "sa-IN 0x044F Sanskrit–Indien", "sr-SP-Cyrl 0x0C1A Serbisch(Kyrillisch)–Serbien", "sr-SP-Latn 0x081A Serbisch(Lateinisch)–Serbien", "sk-SK 0x041B Slowakisch–Slowakei", "sl-SI 0x0424 Slowenisch–Slowenien", "es-AR 0x2C0A Spanisch–Argentinien", "es-BO 0x400A Spanisch–Bolivien", "es-CL 0x340A Spanisch–Chile", "es-CO 0x240A Spanisch–Kolumbien", "es-CR 0x140A Spanisch–CostaRica", "es-DO 0x1C0A Spanisch–DominikanischeRepublik", "es-EC 0x300A Spanisch–Ecuador", "es-SV 0x440A Spanisch–ElSalvador", "es-GT 0x100A Spanisch–Guatemala", "es-HN 0x480A Spanisch–Honduras", "es-MX 0x080A Spanisch–Mexiko", "es-NI 0x4C0A Spanisch–Nicaragua", "es-PA 0x180A Spanisch–Panama", "es-PY 0x3C0A Spanisch–Paraguay", "es-PE 0x280A Spanisch–Peru", "es-PR 0x500A Spanisch–PuertoRico", "es-ES 0x0C0A Spanisch–Spanien", "es-UY 0x380A Spanisch–Uruguay", "es-VE 0x200A Spanisch–Venezuela", "sw-KE 0x0441 Swahili–Kenia", "sv-FI 0x081D Schwedisch–Finnland", "sv-SE 0x041D Schwedisch–Schweden", "syr-SY 0x045A Syrisch–Syrien", "ta-IN 0x0449 Tamil–Indien", "tt-RU 0x0444 Tatarisch–Russland", "te-IN 0x044A Telugu–Indien", "th-TH 0x041E Thai–Thailand", "tr-TR 0x041F Türkisch–Türkei", "uk-UA 0x0422 Ukrainisch–Ukraine", "ur-PK 0x0420 Urdu–Pakistan", "uz-UZ-Cyrl 0x0843 Usbekisch(Kyrillisch)–Usbekistan", "uz-UZ-Latn 0x0443 Usbekisch(Lateinisch)–Usbekistan", "vi-VN 0x042A Vietnamesisch–Vietnam"})
        Me.cmbLocalLan.Location = New System.Drawing.Point(105, 7)
        Me.cmbLocalLan.Name = "cmbLocalLan"
        Me.cmbLocalLan.Size = New System.Drawing.Size(443, 23)
        Me.cmbLocalLan.TabIndex = 10
        '
        'txtLanguageFile
        '
        Me.txtLanguageFile.Border.Class = "TextBoxBorder"
        Me.txtLanguageFile.Location = New System.Drawing.Point(105, 466)
        Me.txtLanguageFile.Name = "txtLanguageFile"
        Me.txtLanguageFile.Size = New System.Drawing.Size(539, 20)
        Me.txtLanguageFile.TabIndex = 11
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(572, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(69, 21)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "<<"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblFlag
        '
        Me.lblFlag.AutoSize = True
        Me.lblFlag.Location = New System.Drawing.Point(12, 79)
        Me.lblFlag.Name = "lblFlag"
        Me.lblFlag.Size = New System.Drawing.Size(37, 15)
        Me.lblFlag.TabIndex = 13
        Me.lblFlag.Text = "Flag : "
        '
        'imgFlags
        '
        Me.imgFlags.ImageStream = CType(resources.GetObject("imgFlags.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFlags.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFlags.Images.SetKeyName(0, "flag_afghanistan.png")
        Me.imgFlags.Images.SetKeyName(1, "flag_albania.png")
        Me.imgFlags.Images.SetKeyName(2, "flag_algeria.png")
        Me.imgFlags.Images.SetKeyName(3, "flag_american_samoa.png")
        Me.imgFlags.Images.SetKeyName(4, "flag_andorra.png")
        Me.imgFlags.Images.SetKeyName(5, "flag_angola.png")
        Me.imgFlags.Images.SetKeyName(6, "flag_anguilla.png")
        Me.imgFlags.Images.SetKeyName(7, "flag_antigua_and_barbuda.png")
        Me.imgFlags.Images.SetKeyName(8, "flag_argentina.png")
        Me.imgFlags.Images.SetKeyName(9, "flag_armenia.png")
        Me.imgFlags.Images.SetKeyName(10, "flag_aruba.png")
        Me.imgFlags.Images.SetKeyName(11, "flag_australia.png")
        Me.imgFlags.Images.SetKeyName(12, "flag_austria.png")
        Me.imgFlags.Images.SetKeyName(13, "flag_azerbaijan.png")
        Me.imgFlags.Images.SetKeyName(14, "flag_bahamas.png")
        Me.imgFlags.Images.SetKeyName(15, "flag_bahrain.png")
        Me.imgFlags.Images.SetKeyName(16, "flag_bangladesh.png")
        Me.imgFlags.Images.SetKeyName(17, "flag_barbados.png")
        Me.imgFlags.Images.SetKeyName(18, "flag_belarus.png")
        Me.imgFlags.Images.SetKeyName(19, "flag_belgium.png")
        Me.imgFlags.Images.SetKeyName(20, "flag_belize.png")
        Me.imgFlags.Images.SetKeyName(21, "flag_benin.png")
        Me.imgFlags.Images.SetKeyName(22, "flag_bermuda.png")
        Me.imgFlags.Images.SetKeyName(23, "flag_bhutan.png")
        Me.imgFlags.Images.SetKeyName(24, "flag_bolivia.png")
        Me.imgFlags.Images.SetKeyName(25, "flag_bosnia_and_herzegovina.png")
        Me.imgFlags.Images.SetKeyName(26, "flag_botswana.png")
        Me.imgFlags.Images.SetKeyName(27, "flag_brazil.png")
        Me.imgFlags.Images.SetKeyName(28, "flag_british_indian_ocean_territory.png")
        Me.imgFlags.Images.SetKeyName(29, "flag_british_virgin_islands.png")
        Me.imgFlags.Images.SetKeyName(30, "flag_brunei.png")
        Me.imgFlags.Images.SetKeyName(31, "flag_bulgaria.png")
        Me.imgFlags.Images.SetKeyName(32, "flag_burkina_faso.png")
        Me.imgFlags.Images.SetKeyName(33, "flag_burma.png")
        Me.imgFlags.Images.SetKeyName(34, "flag_burundi.png")
        Me.imgFlags.Images.SetKeyName(35, "flag_cambodia.png")
        Me.imgFlags.Images.SetKeyName(36, "flag_cameroon.png")
        Me.imgFlags.Images.SetKeyName(37, "flag_canada.png")
        Me.imgFlags.Images.SetKeyName(38, "flag_cape_verde.png")
        Me.imgFlags.Images.SetKeyName(39, "flag_cayman_islands.png")
        Me.imgFlags.Images.SetKeyName(40, "flag_central_african_republic.png")
        Me.imgFlags.Images.SetKeyName(41, "flag_chad.png")
        Me.imgFlags.Images.SetKeyName(42, "flag_chile.png")
        Me.imgFlags.Images.SetKeyName(43, "flag_china.png")
        Me.imgFlags.Images.SetKeyName(44, "flag_colombia.png")
        Me.imgFlags.Images.SetKeyName(45, "flag_comoros.png")
        Me.imgFlags.Images.SetKeyName(46, "flag_congo_democratic_republic.png")
        Me.imgFlags.Images.SetKeyName(47, "flag_congo_republic.png")
        Me.imgFlags.Images.SetKeyName(48, "flag_cook_islands.png")
        Me.imgFlags.Images.SetKeyName(49, "flag_costa_rica.png")
        Me.imgFlags.Images.SetKeyName(50, "flag_cote_divoire.png")
        Me.imgFlags.Images.SetKeyName(51, "flag_croatia.png")
        Me.imgFlags.Images.SetKeyName(52, "flag_cuba.png")
        Me.imgFlags.Images.SetKeyName(53, "flag_cyprus.png")
        Me.imgFlags.Images.SetKeyName(54, "flag_czech_republic.png")
        Me.imgFlags.Images.SetKeyName(55, "flag_denmark.png")
        Me.imgFlags.Images.SetKeyName(56, "flag_djibouti.png")
        Me.imgFlags.Images.SetKeyName(57, "flag_dominica.png")
        Me.imgFlags.Images.SetKeyName(58, "flag_dominican_republic.png")
        Me.imgFlags.Images.SetKeyName(59, "flag_east_timor.png")
        Me.imgFlags.Images.SetKeyName(60, "flag_egypt.png")
        Me.imgFlags.Images.SetKeyName(61, "flag_el_salvador.png")
        Me.imgFlags.Images.SetKeyName(62, "flag_england.png")
        Me.imgFlags.Images.SetKeyName(63, "flag_equador.png")
        Me.imgFlags.Images.SetKeyName(64, "flag_equatorial_guinea.png")
        Me.imgFlags.Images.SetKeyName(65, "flag_eritrea.png")
        Me.imgFlags.Images.SetKeyName(66, "flag_estonia.png")
        Me.imgFlags.Images.SetKeyName(67, "flag_ethiopia.png")
        Me.imgFlags.Images.SetKeyName(68, "flag_eu.png")
        Me.imgFlags.Images.SetKeyName(69, "flag_falkland_islands.png")
        Me.imgFlags.Images.SetKeyName(70, "flag_faroe_islands.png")
        Me.imgFlags.Images.SetKeyName(71, "flag_fiji.png")
        Me.imgFlags.Images.SetKeyName(72, "flag_finland.png")
        Me.imgFlags.Images.SetKeyName(73, "flag_france.png")
        Me.imgFlags.Images.SetKeyName(74, "flag_french_polynesia.png")
        Me.imgFlags.Images.SetKeyName(75, "flag_gabon.png")
        Me.imgFlags.Images.SetKeyName(76, "flag_gambia.png")
        Me.imgFlags.Images.SetKeyName(77, "flag_generic.png")
        Me.imgFlags.Images.SetKeyName(78, "flag_georgia.png")
        Me.imgFlags.Images.SetKeyName(79, "flag_germany.png")
        Me.imgFlags.Images.SetKeyName(80, "flag_ghana.png")
        Me.imgFlags.Images.SetKeyName(81, "flag_gibraltar.png")
        Me.imgFlags.Images.SetKeyName(82, "flag_great_britain.png")
        Me.imgFlags.Images.SetKeyName(83, "flag_greece.png")
        Me.imgFlags.Images.SetKeyName(84, "flag_greenland.png")
        Me.imgFlags.Images.SetKeyName(85, "flag_grenada.png")
        Me.imgFlags.Images.SetKeyName(86, "flag_guam.png")
        Me.imgFlags.Images.SetKeyName(87, "flag_guatemala.png")
        Me.imgFlags.Images.SetKeyName(88, "flag_guernsey.png")
        Me.imgFlags.Images.SetKeyName(89, "flag_guinea.png")
        Me.imgFlags.Images.SetKeyName(90, "flag_guinea_bissau.png")
        Me.imgFlags.Images.SetKeyName(91, "flag_guyana.png")
        Me.imgFlags.Images.SetKeyName(92, "flag_haiti.png")
        Me.imgFlags.Images.SetKeyName(93, "flag_honduras.png")
        Me.imgFlags.Images.SetKeyName(94, "flag_hong_kong.png")
        Me.imgFlags.Images.SetKeyName(95, "flag_hungary.png")
        Me.imgFlags.Images.SetKeyName(96, "flag_iceland.png")
        Me.imgFlags.Images.SetKeyName(97, "flag_india.png")
        Me.imgFlags.Images.SetKeyName(98, "flag_indonesia.png")
        Me.imgFlags.Images.SetKeyName(99, "flag_iran.png")
        Me.imgFlags.Images.SetKeyName(100, "flag_iraq.png")
        Me.imgFlags.Images.SetKeyName(101, "flag_ireland.png")
        Me.imgFlags.Images.SetKeyName(102, "flag_isle_of_man.png")
        Me.imgFlags.Images.SetKeyName(103, "flag_israel.png")
        Me.imgFlags.Images.SetKeyName(104, "flag_italy.png")
        Me.imgFlags.Images.SetKeyName(105, "flag_jamaica.png")
        Me.imgFlags.Images.SetKeyName(106, "flag_japan.png")
        Me.imgFlags.Images.SetKeyName(107, "flag_jersey.png")
        Me.imgFlags.Images.SetKeyName(108, "flag_jordan.png")
        Me.imgFlags.Images.SetKeyName(109, "flag_kazakhstan.png")
        Me.imgFlags.Images.SetKeyName(110, "flag_kenya.png")
        Me.imgFlags.Images.SetKeyName(111, "flag_kiribati.png")
        Me.imgFlags.Images.SetKeyName(112, "flag_kuwait.png")
        Me.imgFlags.Images.SetKeyName(113, "flag_kyrgyzstan.png")
        Me.imgFlags.Images.SetKeyName(114, "flag_laos.png")
        Me.imgFlags.Images.SetKeyName(115, "flag_latvia.png")
        Me.imgFlags.Images.SetKeyName(116, "flag_lebanon.png")
        Me.imgFlags.Images.SetKeyName(117, "flag_lesotho.png")
        Me.imgFlags.Images.SetKeyName(118, "flag_liberia.png")
        Me.imgFlags.Images.SetKeyName(119, "flag_libya.png")
        Me.imgFlags.Images.SetKeyName(120, "flag_liechtenstein.png")
        Me.imgFlags.Images.SetKeyName(121, "flag_lithuania.png")
        Me.imgFlags.Images.SetKeyName(122, "flag_luxembourg.png")
        Me.imgFlags.Images.SetKeyName(123, "flag_macau.png")
        Me.imgFlags.Images.SetKeyName(124, "flag_macedonia.png")
        Me.imgFlags.Images.SetKeyName(125, "flag_madagascar.png")
        Me.imgFlags.Images.SetKeyName(126, "flag_malawi.png")
        Me.imgFlags.Images.SetKeyName(127, "flag_malaysia.png")
        Me.imgFlags.Images.SetKeyName(128, "flag_maledives.png")
        Me.imgFlags.Images.SetKeyName(129, "flag_mali.png")
        Me.imgFlags.Images.SetKeyName(130, "flag_malta.png")
        Me.imgFlags.Images.SetKeyName(131, "flag_marshall_islands.png")
        Me.imgFlags.Images.SetKeyName(132, "flag_martinique.png")
        Me.imgFlags.Images.SetKeyName(133, "flag_mauretania.png")
        Me.imgFlags.Images.SetKeyName(134, "flag_mauritius.png")
        Me.imgFlags.Images.SetKeyName(135, "flag_mexico.png")
        Me.imgFlags.Images.SetKeyName(136, "flag_micronesia.png")
        Me.imgFlags.Images.SetKeyName(137, "flag_moldova.png")
        Me.imgFlags.Images.SetKeyName(138, "flag_monaco.png")
        Me.imgFlags.Images.SetKeyName(139, "flag_mongolia.png")
        Me.imgFlags.Images.SetKeyName(140, "flag_montserrat.png")
        Me.imgFlags.Images.SetKeyName(141, "flag_morocco.png")
        Me.imgFlags.Images.SetKeyName(142, "flag_mozambique.png")
        Me.imgFlags.Images.SetKeyName(143, "flag_namibia.png")
        Me.imgFlags.Images.SetKeyName(144, "flag_nauru.png")
        Me.imgFlags.Images.SetKeyName(145, "flag_nepal.png")
        Me.imgFlags.Images.SetKeyName(146, "flag_netherlands.png")
        Me.imgFlags.Images.SetKeyName(147, "flag_netherlands_antilles.png")
        Me.imgFlags.Images.SetKeyName(148, "flag_new_zealand.png")
        Me.imgFlags.Images.SetKeyName(149, "flag_nicaragua.png")
        Me.imgFlags.Images.SetKeyName(150, "flag_niger.png")
        Me.imgFlags.Images.SetKeyName(151, "flag_nigeria.png")
        Me.imgFlags.Images.SetKeyName(152, "flag_niue.png")
        Me.imgFlags.Images.SetKeyName(153, "flag_norfolk_island.png")
        Me.imgFlags.Images.SetKeyName(154, "flag_north_korea.png")
        Me.imgFlags.Images.SetKeyName(155, "flag_northern_mariana_islands.png")
        Me.imgFlags.Images.SetKeyName(156, "flag_norway.png")
        Me.imgFlags.Images.SetKeyName(157, "flag_oman.png")
        Me.imgFlags.Images.SetKeyName(158, "flag_pakistan.png")
        Me.imgFlags.Images.SetKeyName(159, "flag_palau.png")
        Me.imgFlags.Images.SetKeyName(160, "flag_panama.png")
        Me.imgFlags.Images.SetKeyName(161, "flag_papua_new_guinea.png")
        Me.imgFlags.Images.SetKeyName(162, "flag_paraquay.png")
        Me.imgFlags.Images.SetKeyName(163, "flag_peru.png")
        Me.imgFlags.Images.SetKeyName(164, "flag_philippines.png")
        Me.imgFlags.Images.SetKeyName(165, "flag_pitcairn_islands.png")
        Me.imgFlags.Images.SetKeyName(166, "flag_poland.png")
        Me.imgFlags.Images.SetKeyName(167, "flag_portugal.png")
        Me.imgFlags.Images.SetKeyName(168, "flag_puerto_rico.png")
        Me.imgFlags.Images.SetKeyName(169, "flag_qatar.png")
        Me.imgFlags.Images.SetKeyName(170, "flag_romania.png")
        Me.imgFlags.Images.SetKeyName(171, "flag_russia.png")
        Me.imgFlags.Images.SetKeyName(172, "flag_rwanda.png")
        Me.imgFlags.Images.SetKeyName(173, "flag_saint_helena.png")
        Me.imgFlags.Images.SetKeyName(174, "flag_saint_kitts_and_nevis.png")
        Me.imgFlags.Images.SetKeyName(175, "flag_saint_lucia.png")
        Me.imgFlags.Images.SetKeyName(176, "flag_saint_pierre_and_miquelon.png")
        Me.imgFlags.Images.SetKeyName(177, "flag_saint_vincent_and_the_grenadines.png")
        Me.imgFlags.Images.SetKeyName(178, "flag_samoa.png")
        Me.imgFlags.Images.SetKeyName(179, "flag_san_marino.png")
        Me.imgFlags.Images.SetKeyName(180, "flag_sao_tome_and_principe.png")
        Me.imgFlags.Images.SetKeyName(181, "flag_saudi_arabia.png")
        Me.imgFlags.Images.SetKeyName(182, "flag_scotland.png")
        Me.imgFlags.Images.SetKeyName(183, "flag_senegal.png")
        Me.imgFlags.Images.SetKeyName(184, "flag_serbia_montenegro.png")
        Me.imgFlags.Images.SetKeyName(185, "flag_seychelles.png")
        Me.imgFlags.Images.SetKeyName(186, "flag_sierra_leone.png")
        Me.imgFlags.Images.SetKeyName(187, "flag_singapore.png")
        Me.imgFlags.Images.SetKeyName(188, "flag_slovakia.png")
        Me.imgFlags.Images.SetKeyName(189, "flag_slovenia.png")
        Me.imgFlags.Images.SetKeyName(190, "flag_solomon_islands.png")
        Me.imgFlags.Images.SetKeyName(191, "flag_somalia.png")
        Me.imgFlags.Images.SetKeyName(192, "flag_south_africa.png")
        Me.imgFlags.Images.SetKeyName(193, "flag_south_georgia.png")
        Me.imgFlags.Images.SetKeyName(194, "flag_south_korea.png")
        Me.imgFlags.Images.SetKeyName(195, "flag_spain.png")
        Me.imgFlags.Images.SetKeyName(196, "flag_sri_lanka.png")
        Me.imgFlags.Images.SetKeyName(197, "flag_sudan.png")
        Me.imgFlags.Images.SetKeyName(198, "flag_suriname.png")
        Me.imgFlags.Images.SetKeyName(199, "flag_swaziland.png")
        Me.imgFlags.Images.SetKeyName(200, "flag_sweden.png")
        Me.imgFlags.Images.SetKeyName(201, "flag_switzerland.png")
        Me.imgFlags.Images.SetKeyName(202, "flag_syria.png")
        Me.imgFlags.Images.SetKeyName(203, "flag_taiwan.png")
        Me.imgFlags.Images.SetKeyName(204, "flag_tajikistan.png")
        Me.imgFlags.Images.SetKeyName(205, "flag_tanzania.png")
        Me.imgFlags.Images.SetKeyName(206, "flag_thailand.png")
        Me.imgFlags.Images.SetKeyName(207, "flag_tibet.png")
        Me.imgFlags.Images.SetKeyName(208, "flag_togo.png")
        Me.imgFlags.Images.SetKeyName(209, "flag_tonga.png")
        Me.imgFlags.Images.SetKeyName(210, "flag_trinidad_and_tobago.png")
        Me.imgFlags.Images.SetKeyName(211, "flag_tunisia.png")
        Me.imgFlags.Images.SetKeyName(212, "flag_turkey.png")
        Me.imgFlags.Images.SetKeyName(213, "flag_turkmenistan.png")
        Me.imgFlags.Images.SetKeyName(214, "flag_turks_and_caicos_islands.png")
        Me.imgFlags.Images.SetKeyName(215, "flag_tuvalu.png")
        Me.imgFlags.Images.SetKeyName(216, "flag_uganda.png")
        Me.imgFlags.Images.SetKeyName(217, "flag_ukraine.png")
        Me.imgFlags.Images.SetKeyName(218, "flag_united_arab_emirates.png")
        Me.imgFlags.Images.SetKeyName(219, "flag_uruquay.png")
        Me.imgFlags.Images.SetKeyName(220, "flag_usa.png")
        Me.imgFlags.Images.SetKeyName(221, "flag_uzbekistan.png")
        Me.imgFlags.Images.SetKeyName(222, "flag_vanuatu.png")
        Me.imgFlags.Images.SetKeyName(223, "flag_vatican_city.png")
        Me.imgFlags.Images.SetKeyName(224, "flag_venezuela.png")
        Me.imgFlags.Images.SetKeyName(225, "flag_vietnam.png")
        Me.imgFlags.Images.SetKeyName(226, "flag_virgin_islands.png")
        Me.imgFlags.Images.SetKeyName(227, "flag_wales.png")
        Me.imgFlags.Images.SetKeyName(228, "flag_wallis_and_futuna.png")
        Me.imgFlags.Images.SetKeyName(229, "flag_yemen.png")
        Me.imgFlags.Images.SetKeyName(230, "flag_zambia.png")
        Me.imgFlags.Images.SetKeyName(231, "flag_zimbabwe.png")
        '
        'cmbFlags
        '
        Me.cmbFlags.FormattingEnabled = True
        Me.cmbFlags.Items.AddRange(New Object() {"afghanistan", "albania", "algeria", "american_samoa", "andorra", "angola", "anguilla", "antigua_and_barbuda", "argentina", "armenia", "aruba", "australia", "austria", "azerbaijan", "bahamas", "bahrain", "bangladesh", "barbados", "belarus", "belgium", "belize", "benin", "bermuda", "bhutan", "bolivia", "bosnia_and_herzegovina", "botswana", "brazil", "british_indian_ocean_territory", "british_virgin_islands", "brunei", "bulgaria", "burkina_faso", "burma", "burundi", "cambodia", "cameroon", "canada", "cape_verde", "cayman_islands", "central_african_republic", "chad", "chile", "china", "colombia", "comoros", "congo_democratic_republic", "congo_republic", "cook_islands", "costa_rica", "cote_divoire", "croatia", "cuba", "cyprus", "czech_republic", "denmark", "djibouti", "dominica", "dominican_republic", "east_timor", "egypt", "el_salvador", "england", "equador", "equatorial_guinea", "eritrea", "estonia", "ethiopia", "eu", "falkland_islands", "faroe_islands", "fiji", "finland", "france", "french_polynesia", "gabon", "gambia", "generic", "georgia", "germany", "ghana", "gibraltar", "great_britain", "greece", "greenland", "grenada", "guam", "guatemala", "guernsey", "guinea", "guinea_bissau", "guyana", "haiti", "honduras", "hong_kong", "hungary", "iceland", "india", "indonesia", "iran", "iraq", "ireland", "isle_of_man", "israel", "italy", "jamaica", "japan", "jersey", "jordan", "kazakhstan", "kenya", "kiribati", "kuwait", "kyrgyzstan", "laos", "latvia", "lebanon", "lesotho", "liberia", "libya", "liechtenstein", "lithuania", "luxembourg", "macau", "macedonia", "madagascar", "malawi", "malaysia", "maledives", "mali", "malta", "marshall_islands", "martinique", "mauretania", "mauritius", "mexico", "micronesia", "moldova", "monaco", "mongolia", "montserrat", "morocco", "mozambique", "namibia", "nauru", "nepal", "netherlands", "netherlands_antilles", "new_zealand", "nicaragua", "niger", "nigeria", "niue", "norfolk_island", "northern_mariana_islands", "north_korea", "norway", "oman", "pakistan", "palau", "panama", "papua_new_guinea", "paraquay", "peru", "philippines", "pitcairn_islands", "poland", "portugal", "puerto_rico", "qatar", "romania", "russia", "rwanda", "saint_helena", "saint_kitts_and_nevis", "saint_lucia", "saint_pierre_and_miquelon", "saint_vincent_and_the_grenadines", "samoa", "san_marino", "sao_tome_and_principe", "saudi_arabia", "scotland", "senegal", "serbia_montenegro", "seychelles", "sierra_leone", "singapore", "slovakia", "slovenia", "solomon_islands", "somalia", "south_africa", "south_georgia", "south_korea", "spain", "sri_lanka", "sudan", "suriname", "swaziland", "sweden", "switzerland", "syria", "taiwan", "tajikistan", "tanzania", "thailand", "tibet", "togo", "tonga", "trinidad_and_tobago", "tunisia", "turkey", "turkmenistan", "turks_and_caicos_islands", "tuvalu", "uganda", "ukraine", "united_arab_emirates", "uruquay", "usa", "uzbekistan", "vanuatu", "vatican_city", "venezuela", "vietnam", "virgin_islands", "wales", "wallis_and_futuna", "yemen", "zambia", "zimbabwe"})
        Me.cmbFlags.Location = New System.Drawing.Point(105, 76)
        Me.cmbFlags.Name = "cmbFlags"
        Me.cmbFlags.Size = New System.Drawing.Size(443, 23)
        Me.cmbFlags.TabIndex = 14
        '
        'picFlag
        '
        Me.picFlag.Location = New System.Drawing.Point(572, 76)
        Me.picFlag.Name = "picFlag"
        Me.picFlag.Size = New System.Drawing.Size(27, 23)
        Me.picFlag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFlag.TabIndex = 15
        Me.picFlag.TabStop = False
        '
        'txtPNGFile
        '
        Me.txtPNGFile.Border.Class = "TextBoxBorder"
        Me.txtPNGFile.Location = New System.Drawing.Point(105, 494)
        Me.txtPNGFile.Name = "txtPNGFile"
        Me.txtPNGFile.Size = New System.Drawing.Size(539, 20)
        Me.txtPNGFile.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 473)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 15)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "LNG File :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 499)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 15)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "PNG File : "
        '
        'hlpForm
        '
        Me.hlpForm.HelpNamespace = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 526)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 15)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Press F1 for Help!"
        '
        'LanguageEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(653, 560)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPNGFile)
        Me.Controls.Add(Me.picFlag)
        Me.Controls.Add(Me.cmbFlags)
        Me.Controls.Add(Me.lblFlag)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtLanguageFile)
        Me.Controls.Add(Me.cmbLocalLan)
        Me.Controls.Add(Me.cmbBaseLan)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnInfo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvLanGrid)
        Me.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.HelpButton = True
        Me.hlpForm.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "LanguageEditor"
        Me.hlpForm.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Language Editor"
        CType(Me.picFlag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvLanGrid As System.Windows.Forms.ListView
    Friend WithEvents fEnglish As System.Windows.Forms.ColumnHeader
    Friend WithEvents fLocal As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbBaseLan As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbLocalLan As System.Windows.Forms.ComboBox
    Friend WithEvents txtLanguageFile As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblFlag As System.Windows.Forms.Label
    Friend WithEvents imgFlags As System.Windows.Forms.ImageList
    Friend WithEvents cmbFlags As System.Windows.Forms.ComboBox
    Friend WithEvents picFlag As System.Windows.Forms.PictureBox
    Friend WithEvents txtPNGFile As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents hlpForm As System.Windows.Forms.HelpProvider
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
End Namespace
