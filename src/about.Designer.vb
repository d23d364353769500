<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class about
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(about))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.label_version = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LinkLabel_edge = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel_DH = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel_RT = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel_DW = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel_BC = New System.Windows.Forms.LinkLabel()
        Me.historique = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LinkLabel_wcg_vox = New System.Windows.Forms.LinkLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.sites = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LinkLabel16 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel_blog = New System.Windows.Forms.LinkLabel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.changelog = New System.Windows.Forms.TabPage()
        Me.label_latest = New System.Windows.Forms.Label()
        Me.PictureBox_cancel = New System.Windows.Forms.PictureBox()
        Me.PictureBox_accept = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_inconnu = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LinkLabel_vox = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.sites.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.changelog.SuspendLayout()
        CType(Me.PictureBox_cancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_accept, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_inconnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(125, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 36)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Warhammer 40K CG"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(128, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Version"
        '
        'label_version
        '
        Me.label_version.AutoSize = True
        Me.label_version.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_version.Location = New System.Drawing.Point(182, 82)
        Me.label_version.Name = "label_version"
        Me.label_version.Size = New System.Drawing.Size(47, 13)
        Me.label_version.TabIndex = 3
        Me.label_version.Text = "0.0.0.0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(478, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Par"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(507, 85)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(92, 13)
        Me.LinkLabel1.TabIndex = 5
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "NightRaven"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(6, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(870, 27)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Text = "Site des Editeurs et propriétaires des marques :"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.DarkGray
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.25287!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.81609!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.25287!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.31662!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.69588!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.42268!))
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabel7, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabel6, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabel5, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabel_edge, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabel_DH, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabel_RT, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabel_DW, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabel_BC, 3, 2)
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 30)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.65385!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.65385!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(870, 104)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'LinkLabel7
        '
        Me.LinkLabel7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel7.Location = New System.Drawing.Point(229, 37)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(145, 27)
        Me.LinkLabel7.TabIndex = 13
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "www.fantasyflightgames.com"
        Me.LinkLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel6
        '
        Me.LinkLabel6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel6.Location = New System.Drawing.Point(663, 3)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(147, 27)
        Me.LinkLabel6.TabIndex = 12
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "www.games-workshop-fr.com"
        Me.LinkLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel5
        '
        Me.LinkLabel5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel5.Location = New System.Drawing.Point(229, 3)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(145, 27)
        Me.LinkLabel5.TabIndex = 11
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "www.games-workshop.com"
        Me.LinkLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.Location = New System.Drawing.Point(44, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 27)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Games Workshop"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.Location = New System.Drawing.Point(465, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 27)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Games Workshop France"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.Location = New System.Drawing.Point(35, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 27)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Fantasy Flight Games"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label20.Location = New System.Drawing.Point(461, 39)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 23)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Edge"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel_edge
        '
        Me.LinkLabel_edge.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel_edge.Location = New System.Drawing.Point(668, 37)
        Me.LinkLabel_edge.Name = "LinkLabel_edge"
        Me.LinkLabel_edge.Size = New System.Drawing.Size(137, 27)
        Me.LinkLabel_edge.TabIndex = 17
        Me.LinkLabel_edge.TabStop = True
        Me.LinkLabel_edge.Text = "Site de l'éditeur FR"
        Me.LinkLabel_edge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel_DH
        '
        Me.LinkLabel_DH.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel_DH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_DH.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel_DH.Location = New System.Drawing.Point(13, 72)
        Me.LinkLabel_DH.Name = "LinkLabel_DH"
        Me.LinkLabel_DH.Size = New System.Drawing.Size(159, 27)
        Me.LinkLabel_DH.TabIndex = 8
        Me.LinkLabel_DH.TabStop = True
        Me.LinkLabel_DH.Text = "Dark Heresy chez Edge"
        Me.LinkLabel_DH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_DH.VisitedLinkColor = System.Drawing.Color.Black
        '
        'LinkLabel_RT
        '
        Me.LinkLabel_RT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_RT.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel_RT.Location = New System.Drawing.Point(227, 72)
        Me.LinkLabel_RT.Name = "LinkLabel_RT"
        Me.LinkLabel_RT.Size = New System.Drawing.Size(149, 27)
        Me.LinkLabel_RT.TabIndex = 9
        Me.LinkLabel_RT.TabStop = True
        Me.LinkLabel_RT.Text = "Rogue Trader chez Edge"
        Me.LinkLabel_RT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_RT.VisitedLinkColor = System.Drawing.Color.Black
        '
        'LinkLabel_DW
        '
        Me.LinkLabel_DW.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel_DW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_DW.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel_DW.Location = New System.Drawing.Point(431, 72)
        Me.LinkLabel_DW.Name = "LinkLabel_DW"
        Me.LinkLabel_DW.Size = New System.Drawing.Size(159, 27)
        Me.LinkLabel_DW.TabIndex = 15
        Me.LinkLabel_DW.TabStop = True
        Me.LinkLabel_DW.Text = "DeathWatch chez Edge"
        Me.LinkLabel_DW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_DW.VisitedLinkColor = System.Drawing.Color.Black
        '
        'LinkLabel_BC
        '
        Me.LinkLabel_BC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel_BC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_BC.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel_BC.Location = New System.Drawing.Point(657, 72)
        Me.LinkLabel_BC.Name = "LinkLabel_BC"
        Me.LinkLabel_BC.Size = New System.Drawing.Size(159, 27)
        Me.LinkLabel_BC.TabIndex = 18
        Me.LinkLabel_BC.TabStop = True
        Me.LinkLabel_BC.Text = "Black Crusade chez Edge"
        Me.LinkLabel_BC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_BC.VisitedLinkColor = System.Drawing.Color.Black
        '
        'historique
        '
        Me.historique.BackColor = System.Drawing.Color.White
        Me.historique.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.historique.Location = New System.Drawing.Point(9, 6)
        Me.historique.Multiline = True
        Me.historique.Name = "historique"
        Me.historique.ReadOnly = True
        Me.historique.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.historique.Size = New System.Drawing.Size(867, 277)
        Me.historique.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(230, 453)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(344, 13)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Produit non-officiel de la gamme Warhammer 40000 le JDR."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(324, 476)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(157, 13)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Usage commercial interdit."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(39, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(251, 13)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Logiciel inspiré par le WCG de Ordo42 disponible sur "
        '
        'LinkLabel_wcg_vox
        '
        Me.LinkLabel_wcg_vox.AutoSize = True
        Me.LinkLabel_wcg_vox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LinkLabel_wcg_vox.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel_wcg_vox.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel_wcg_vox.Location = New System.Drawing.Point(296, 98)
        Me.LinkLabel_wcg_vox.Name = "LinkLabel_wcg_vox"
        Me.LinkLabel_wcg_vox.Size = New System.Drawing.Size(56, 13)
        Me.LinkLabel_wcg_vox.TabIndex = 14
        Me.LinkLabel_wcg_vox.TabStop = True
        Me.LinkLabel_wcg_vox.Text = "Vox Ludi"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(817, 466)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(39, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(191, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Fond Dark Heresy : Inquisition by Kelvaro"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.sites)
        Me.TabControl1.Controls.Add(Me.changelog)
        Me.TabControl1.Location = New System.Drawing.Point(12, 135)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(896, 315)
        Me.TabControl1.TabIndex = 17
        '
        'sites
        '
        Me.sites.Controls.Add(Me.TableLayoutPanel2)
        Me.sites.Controls.Add(Me.TextBox3)
        Me.sites.Controls.Add(Me.TextBox1)
        Me.sites.Controls.Add(Me.TableLayoutPanel1)
        Me.sites.Location = New System.Drawing.Point(4, 22)
        Me.sites.Name = "sites"
        Me.sites.Padding = New System.Windows.Forms.Padding(3)
        Me.sites.Size = New System.Drawing.Size(888, 289)
        Me.sites.TabIndex = 0
        Me.sites.Text = "Sites de référence"
        Me.sites.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.DarkGray
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LinkLabel14, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkLabel_blog, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkLabel16, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LinkLabel_vox, 0, 1)
        Me.TableLayoutPanel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 173)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(870, 98)
        Me.TableLayoutPanel2.TabIndex = 16
        '
        'LinkLabel16
        '
        Me.LinkLabel16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel16.Location = New System.Drawing.Point(581, 57)
        Me.LinkLabel16.Name = "LinkLabel16"
        Me.LinkLabel16.Size = New System.Drawing.Size(142, 24)
        Me.LinkLabel16.TabIndex = 8
        Me.LinkLabel16.TabStop = True
        Me.LinkLabel16.Text = "W40KCG sur Casus NO"
        Me.LinkLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel14
        '
        Me.LinkLabel14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel14.Location = New System.Drawing.Point(580, 8)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(144, 24)
        Me.LinkLabel14.TabIndex = 12
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "W40KCG sur le SDEN"
        Me.LinkLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel_blog
        '
        Me.LinkLabel_blog.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel_blog.Location = New System.Drawing.Point(137, 1)
        Me.LinkLabel_blog.Name = "LinkLabel_blog"
        Me.LinkLabel_blog.Size = New System.Drawing.Size(160, 39)
        Me.LinkLabel_blog.TabIndex = 16
        Me.LinkLabel_blog.TabStop = True
        Me.LinkLabel_blog.Text = "W40KCG - le Blog"
        Me.LinkLabel_blog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(6, 140)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(870, 27)
        Me.TextBox3.TabIndex = 8
        Me.TextBox3.Text = "Suggestions et rapport de bugs :"
        '
        'changelog
        '
        Me.changelog.Controls.Add(Me.historique)
        Me.changelog.Location = New System.Drawing.Point(4, 22)
        Me.changelog.Name = "changelog"
        Me.changelog.Padding = New System.Windows.Forms.Padding(3)
        Me.changelog.Size = New System.Drawing.Size(888, 289)
        Me.changelog.TabIndex = 1
        Me.changelog.Text = "Historique des Evolutions"
        Me.changelog.UseVisualStyleBackColor = True
        '
        'label_latest
        '
        Me.label_latest.AutoSize = True
        Me.label_latest.Location = New System.Drawing.Point(257, 80)
        Me.label_latest.Name = "label_latest"
        Me.label_latest.Size = New System.Drawing.Size(129, 13)
        Me.label_latest.TabIndex = 3
        Me.label_latest.Text = "dernière version : inconnu"
        Me.label_latest.Visible = False
        '
        'PictureBox_cancel
        '
        Me.PictureBox_cancel.Image = My.Resources.Resources.bullet_red
        Me.PictureBox_cancel.Location = New System.Drawing.Point(235, 79)
        Me.PictureBox_cancel.Name = "PictureBox_cancel"
        Me.PictureBox_cancel.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_cancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_cancel.TabIndex = 4
        Me.PictureBox_cancel.TabStop = False
        Me.PictureBox_cancel.Visible = False
        '
        'PictureBox_accept
        '
        Me.PictureBox_accept.Image = My.Resources.Resources.bullet_green
        Me.PictureBox_accept.Location = New System.Drawing.Point(235, 79)
        Me.PictureBox_accept.Name = "PictureBox_accept"
        Me.PictureBox_accept.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_accept.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_accept.TabIndex = 5
        Me.PictureBox_accept.TabStop = False
        Me.PictureBox_accept.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(32, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(87, 66)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox_inconnu
        '
        Me.PictureBox_inconnu.Image = My.Resources.Resources.bullet_orange
        Me.PictureBox_inconnu.Location = New System.Drawing.Point(235, 79)
        Me.PictureBox_inconnu.Name = "PictureBox_inconnu"
        Me.PictureBox_inconnu.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_inconnu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_inconnu.TabIndex = 18
        Me.PictureBox_inconnu.TabStop = False
        Me.PictureBox_inconnu.Visible = False
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(481, 29)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(182, 47)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "Tous les logos, marques, noms... sont la propriété de Games Workshop ou de l'éditeur" & _
    " FFG"
        '
        'LinkLabel_vox
        '
        Me.LinkLabel_vox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkLabel_vox.Location = New System.Drawing.Point(146, 57)
        Me.LinkLabel_vox.Name = "LinkLabel_vox"
        Me.LinkLabel_vox.Size = New System.Drawing.Size(143, 24)
        Me.LinkLabel_vox.TabIndex = 14
        Me.LinkLabel_vox.TabStop = True
        Me.LinkLabel_vox.Tag = ""
        Me.LinkLabel_vox.Text = "W40KCG sur Vox Ludi"
        Me.LinkLabel_vox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'about
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 507)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.PictureBox_inconnu)
        Me.Controls.Add(Me.label_latest)
        Me.Controls.Add(Me.PictureBox_cancel)
        Me.Controls.Add(Me.PictureBox_accept)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LinkLabel_wcg_vox)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.label_version)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "about"
        Me.Text = "A propos de W40KCG"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.sites.ResumeLayout(False)
        Me.sites.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.changelog.ResumeLayout(False)
        Me.changelog.PerformLayout()
        CType(Me.PictureBox_cancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_accept, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_inconnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents label_version As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel_DH As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel_RT As System.Windows.Forms.LinkLabel
    Friend WithEvents historique As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel_wcg_vox As System.Windows.Forms.LinkLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents sites As System.Windows.Forms.TabPage
    Friend WithEvents changelog As System.Windows.Forms.TabPage
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LinkLabel14 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel16 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox_cancel As System.Windows.Forms.PictureBox
    Friend WithEvents label_latest As System.Windows.Forms.Label
    Friend WithEvents PictureBox_accept As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_inconnu As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel_DW As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel_blog As System.Windows.Forms.LinkLabel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel_edge As System.Windows.Forms.LinkLabel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel_BC As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel_vox As System.Windows.Forms.LinkLabel
End Class
