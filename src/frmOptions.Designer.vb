<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits Syvoza.slBase.frmBaseDlg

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
        Me.btCancel = New System.Windows.Forms.Button()
        Me.btOK = New System.Windows.Forms.Button()
        Me.chkTransferFTP = New System.Windows.Forms.CheckBox()
        Me.gbSplioFTP = New System.Windows.Forms.GroupBox()
        Me.txtSplioFTPOptOutDir = New System.Windows.Forms.TextBox()
        Me.btSplioFTPTest = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSplioFTPPort = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSplioFTPUploadDirectory = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkSplioCompress = New System.Windows.Forms.CheckBox()
        Me.txtSplioFTPPass = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSplioFTPUser = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSplioFTPServer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbWebMag = New System.Windows.Forms.ComboBox()
        Me.cbRefMagPV = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbNotificationMail = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tbOrderItemsSplio = New System.Windows.Forms.TextBox()
        Me.tbOrdersSplio = New System.Windows.Forms.TextBox()
        Me.tbProductsSplio = New System.Windows.Forms.TextBox()
        Me.tbStoresSplio = New System.Windows.Forms.TextBox()
        Me.tbStoresSyvoza = New System.Windows.Forms.TextBox()
        Me.tbContactsSplio = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbContactsSyvoza = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbProductsSyvoza = New System.Windows.Forms.TextBox()
        Me.tbOrdersSyvoza = New System.Windows.Forms.TextBox()
        Me.tbOrderItemsSyvoza = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbGenerationDays = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblModuleVersion = New System.Windows.Forms.Label()
        Me.chkAllFidel = New System.Windows.Forms.CheckBox()
        Me.tbIdsArtTransport = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblLastNorm = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btNormalise = New System.Windows.Forms.Button()
        Me.gbSplioFTP.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btCancel
        '
        Me.btCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btCancel.Location = New System.Drawing.Point(703, 480)
        Me.btCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(62, 22)
        Me.btCancel.TabIndex = 9
        Me.btCancel.Text = "Annuler"
        Me.btCancel.UseVisualStyleBackColor = True
        '
        'btOK
        '
        Me.btOK.Location = New System.Drawing.Point(635, 480)
        Me.btOK.Margin = New System.Windows.Forms.Padding(2)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(63, 21)
        Me.btOK.TabIndex = 8
        Me.btOK.Text = "OK"
        Me.btOK.UseVisualStyleBackColor = True
        '
        'chkTransferFTP
        '
        Me.chkTransferFTP.AutoSize = True
        Me.chkTransferFTP.Checked = True
        Me.chkTransferFTP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTransferFTP.Location = New System.Drawing.Point(374, 67)
        Me.chkTransferFTP.Name = "chkTransferFTP"
        Me.chkTransferFTP.Size = New System.Drawing.Size(156, 17)
        Me.chkTransferFTP.TabIndex = 4
        Me.chkTransferFTP.Text = "Transférer après génération"
        Me.chkTransferFTP.UseVisualStyleBackColor = True
        '
        'gbSplioFTP
        '
        Me.gbSplioFTP.Controls.Add(Me.txtSplioFTPOptOutDir)
        Me.gbSplioFTP.Controls.Add(Me.btSplioFTPTest)
        Me.gbSplioFTP.Controls.Add(Me.Label24)
        Me.gbSplioFTP.Controls.Add(Me.Label8)
        Me.gbSplioFTP.Controls.Add(Me.txtSplioFTPPort)
        Me.gbSplioFTP.Controls.Add(Me.Label7)
        Me.gbSplioFTP.Controls.Add(Me.txtSplioFTPUploadDirectory)
        Me.gbSplioFTP.Controls.Add(Me.Label3)
        Me.gbSplioFTP.Controls.Add(Me.chkSplioCompress)
        Me.gbSplioFTP.Controls.Add(Me.txtSplioFTPPass)
        Me.gbSplioFTP.Controls.Add(Me.Label4)
        Me.gbSplioFTP.Controls.Add(Me.txtSplioFTPUser)
        Me.gbSplioFTP.Controls.Add(Me.Label5)
        Me.gbSplioFTP.Controls.Add(Me.txtSplioFTPServer)
        Me.gbSplioFTP.Location = New System.Drawing.Point(374, 89)
        Me.gbSplioFTP.Name = "gbSplioFTP"
        Me.gbSplioFTP.Size = New System.Drawing.Size(252, 227)
        Me.gbSplioFTP.TabIndex = 5
        Me.gbSplioFTP.TabStop = False
        Me.gbSplioFTP.Text = "Serveur FTP Splio"
        '
        'txtSplioFTPOptOutDir
        '
        Me.txtSplioFTPOptOutDir.Location = New System.Drawing.Point(138, 150)
        Me.txtSplioFTPOptOutDir.Name = "txtSplioFTPOptOutDir"
        Me.txtSplioFTPOptOutDir.Size = New System.Drawing.Size(100, 20)
        Me.txtSplioFTPOptOutDir.TabIndex = 41
        Me.txtSplioFTPOptOutDir.Text = "\"
        Me.tTip.SetToolTip(Me.txtSplioFTPOptOutDir, "Répertoire du fichier OptOut sur le serveur FTP Splio")
        '
        'btSplioFTPTest
        '
        Me.btSplioFTPTest.Location = New System.Drawing.Point(163, 175)
        Me.btSplioFTPTest.Name = "btSplioFTPTest"
        Me.btSplioFTPTest.Size = New System.Drawing.Size(75, 23)
        Me.btSplioFTPTest.TabIndex = 17
        Me.btSplioFTPTest.Text = "Test FTP"
        Me.btSplioFTPTest.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(13, 154)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 13)
        Me.Label24.TabIndex = 42
        Me.Label24.Text = "Répertoire OptOut"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Port"
        '
        'txtSplioFTPPort
        '
        Me.txtSplioFTPPort.Location = New System.Drawing.Point(138, 42)
        Me.txtSplioFTPPort.Name = "txtSplioFTPPort"
        Me.txtSplioFTPPort.Size = New System.Drawing.Size(100, 20)
        Me.txtSplioFTPPort.TabIndex = 1
        Me.txtSplioFTPPort.Text = "21"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Répertoire upload"
        '
        'txtSplioFTPUploadDirectory
        '
        Me.txtSplioFTPUploadDirectory.Location = New System.Drawing.Point(138, 120)
        Me.txtSplioFTPUploadDirectory.Name = "txtSplioFTPUploadDirectory"
        Me.txtSplioFTPUploadDirectory.Size = New System.Drawing.Size(100, 20)
        Me.txtSplioFTPUploadDirectory.TabIndex = 4
        Me.txtSplioFTPUploadDirectory.Text = "\"
        Me.tTip.SetToolTip(Me.txtSplioFTPUploadDirectory, "Répertoire de dépot des fichiers")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Adresse IP"
        '
        'chkSplioCompress
        '
        Me.chkSplioCompress.AutoSize = True
        Me.chkSplioCompress.Location = New System.Drawing.Point(6, 204)
        Me.chkSplioCompress.Name = "chkSplioCompress"
        Me.chkSplioCompress.Size = New System.Drawing.Size(172, 17)
        Me.chkSplioCompress.TabIndex = 5
        Me.chkSplioCompress.Text = "Compression des données (zip)"
        Me.chkSplioCompress.UseVisualStyleBackColor = True
        Me.chkSplioCompress.Visible = False
        '
        'txtSplioFTPPass
        '
        Me.txtSplioFTPPass.Location = New System.Drawing.Point(138, 92)
        Me.txtSplioFTPPass.Name = "txtSplioFTPPass"
        Me.txtSplioFTPPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSplioFTPPass.Size = New System.Drawing.Size(100, 20)
        Me.txtSplioFTPPass.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Nom d'utilisateur"
        '
        'txtSplioFTPUser
        '
        Me.txtSplioFTPUser.Location = New System.Drawing.Point(138, 66)
        Me.txtSplioFTPUser.Name = "txtSplioFTPUser"
        Me.txtSplioFTPUser.Size = New System.Drawing.Size(100, 20)
        Me.txtSplioFTPUser.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Mot de passe"
        '
        'txtSplioFTPServer
        '
        Me.txtSplioFTPServer.Location = New System.Drawing.Point(138, 19)
        Me.txtSplioFTPServer.Name = "txtSplioFTPServer"
        Me.txtSplioFTPServer.Size = New System.Drawing.Size(100, 20)
        Me.txtSplioFTPServer.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Magasin Web"
        '
        'cbWebMag
        '
        Me.cbWebMag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWebMag.FormattingEnabled = True
        Me.cbWebMag.Location = New System.Drawing.Point(191, 6)
        Me.cbWebMag.Name = "cbWebMag"
        Me.cbWebMag.Size = New System.Drawing.Size(157, 21)
        Me.cbWebMag.TabIndex = 0
        Me.tTip.SetToolTip(Me.cbWebMag, "Magasin Web Boutique Exemple pour la clôture automatique des caisses")
        '
        'cbRefMagPV
        '
        Me.cbRefMagPV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRefMagPV.FormattingEnabled = True
        Me.cbRefMagPV.Location = New System.Drawing.Point(191, 33)
        Me.cbRefMagPV.Name = "cbRefMagPV"
        Me.cbRefMagPV.Size = New System.Drawing.Size(157, 21)
        Me.cbRefMagPV.TabIndex = 1
        Me.tTip.SetToolTip(Me.cbRefMagPV, "Magasin de référence pour la récupération des PV des produits")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(173, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Magasin de référence pour les P.V."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(372, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 13)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "email de notification:"
        '
        'tbNotificationMail
        '
        Me.tbNotificationMail.Location = New System.Drawing.Point(481, 33)
        Me.tbNotificationMail.Name = "tbNotificationMail"
        Me.tbNotificationMail.Size = New System.Drawing.Size(166, 20)
        Me.tbNotificationMail.TabIndex = 6
        Me.tTip.SetToolTip(Me.tbNotificationMail, "Email d'envoi du résultat de l'opération")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tbOrderItemsSplio, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.tbOrdersSplio, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.tbProductsSplio, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tbStoresSplio, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbStoresSyvoza, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbContactsSplio, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbContactsSyvoza, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.tbProductsSyvoza, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tbOrdersSyvoza, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.tbOrderItemsSyvoza, 1, 5)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(14, 339)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(751, 128)
        Me.TableLayoutPanel1.TabIndex = 28
        '
        'tbOrderItemsSplio
        '
        Me.tbOrderItemsSplio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbOrderItemsSplio.Location = New System.Drawing.Point(283, 106)
        Me.tbOrderItemsSplio.Margin = New System.Windows.Forms.Padding(0)
        Me.tbOrderItemsSplio.Name = "tbOrderItemsSplio"
        Me.tbOrderItemsSplio.Size = New System.Drawing.Size(467, 20)
        Me.tbOrderItemsSplio.TabIndex = 9
        '
        'tbOrdersSplio
        '
        Me.tbOrdersSplio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbOrdersSplio.Location = New System.Drawing.Point(283, 85)
        Me.tbOrdersSplio.Margin = New System.Windows.Forms.Padding(0)
        Me.tbOrdersSplio.Name = "tbOrdersSplio"
        Me.tbOrdersSplio.Size = New System.Drawing.Size(467, 20)
        Me.tbOrdersSplio.TabIndex = 7
        '
        'tbProductsSplio
        '
        Me.tbProductsSplio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbProductsSplio.Location = New System.Drawing.Point(283, 64)
        Me.tbProductsSplio.Margin = New System.Windows.Forms.Padding(0)
        Me.tbProductsSplio.Name = "tbProductsSplio"
        Me.tbProductsSplio.Size = New System.Drawing.Size(467, 20)
        Me.tbProductsSplio.TabIndex = 5
        '
        'tbStoresSplio
        '
        Me.tbStoresSplio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbStoresSplio.Location = New System.Drawing.Point(283, 43)
        Me.tbStoresSplio.Margin = New System.Windows.Forms.Padding(0)
        Me.tbStoresSplio.Name = "tbStoresSplio"
        Me.tbStoresSplio.Size = New System.Drawing.Size(467, 20)
        Me.tbStoresSplio.TabIndex = 3
        '
        'tbStoresSyvoza
        '
        Me.tbStoresSyvoza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbStoresSyvoza.Location = New System.Drawing.Point(82, 43)
        Me.tbStoresSyvoza.Margin = New System.Windows.Forms.Padding(0)
        Me.tbStoresSyvoza.Name = "tbStoresSyvoza"
        Me.tbStoresSyvoza.ReadOnly = True
        Me.tbStoresSyvoza.Size = New System.Drawing.Size(200, 20)
        Me.tbStoresSyvoza.TabIndex = 2
        '
        'tbContactsSplio
        '
        Me.tbContactsSplio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbContactsSplio.Location = New System.Drawing.Point(283, 22)
        Me.tbContactsSplio.Margin = New System.Windows.Forms.Padding(0)
        Me.tbContactsSplio.Name = "tbContactsSplio"
        Me.tbContactsSplio.Size = New System.Drawing.Size(467, 20)
        Me.tbContactsSplio.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(286, 1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(461, 20)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Champs Splio"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(85, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(194, 20)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "Champs Syvoza (non modifiable)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbContactsSyvoza
        '
        Me.tbContactsSyvoza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbContactsSyvoza.Location = New System.Drawing.Point(82, 22)
        Me.tbContactsSyvoza.Margin = New System.Windows.Forms.Padding(0)
        Me.tbContactsSyvoza.Name = "tbContactsSyvoza"
        Me.tbContactsSyvoza.ReadOnly = True
        Me.tbContactsSyvoza.Size = New System.Drawing.Size(200, 20)
        Me.tbContactsSyvoza.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(4, 1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 20)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Fichier"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 20)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Contacts"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 20)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Stores"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 20)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Products"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(4, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 20)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Orders"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 21)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "OrderItems"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbProductsSyvoza
        '
        Me.tbProductsSyvoza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbProductsSyvoza.Location = New System.Drawing.Point(82, 64)
        Me.tbProductsSyvoza.Margin = New System.Windows.Forms.Padding(0)
        Me.tbProductsSyvoza.Name = "tbProductsSyvoza"
        Me.tbProductsSyvoza.ReadOnly = True
        Me.tbProductsSyvoza.Size = New System.Drawing.Size(200, 20)
        Me.tbProductsSyvoza.TabIndex = 4
        '
        'tbOrdersSyvoza
        '
        Me.tbOrdersSyvoza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbOrdersSyvoza.Location = New System.Drawing.Point(82, 85)
        Me.tbOrdersSyvoza.Margin = New System.Windows.Forms.Padding(0)
        Me.tbOrdersSyvoza.Name = "tbOrdersSyvoza"
        Me.tbOrdersSyvoza.ReadOnly = True
        Me.tbOrdersSyvoza.Size = New System.Drawing.Size(200, 20)
        Me.tbOrdersSyvoza.TabIndex = 6
        '
        'tbOrderItemsSyvoza
        '
        Me.tbOrderItemsSyvoza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbOrderItemsSyvoza.Location = New System.Drawing.Point(82, 106)
        Me.tbOrderItemsSyvoza.Margin = New System.Windows.Forms.Padding(0)
        Me.tbOrderItemsSyvoza.Name = "tbOrderItemsSyvoza"
        Me.tbOrderItemsSyvoza.ReadOnly = True
        Me.tbOrderItemsSyvoza.Size = New System.Drawing.Size(200, 20)
        Me.tbOrderItemsSyvoza.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 323)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "En-têtes Splio :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(372, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 13)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Nombre de jours à générer"
        '
        'tbGenerationDays
        '
        Me.tbGenerationDays.Location = New System.Drawing.Point(510, 6)
        Me.tbGenerationDays.Name = "tbGenerationDays"
        Me.tbGenerationDays.Size = New System.Drawing.Size(37, 20)
        Me.tbGenerationDays.TabIndex = 33
        Me.tTip.SetToolTip(Me.tbGenerationDays, "Nombre de jours de données pour les tickets et les cartes de fidélité")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(14, 489)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(97, 13)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "Version du module:"
        '
        'lblModuleVersion
        '
        Me.lblModuleVersion.AutoSize = True
        Me.lblModuleVersion.Location = New System.Drawing.Point(117, 490)
        Me.lblModuleVersion.Name = "lblModuleVersion"
        Me.lblModuleVersion.Size = New System.Drawing.Size(87, 13)
        Me.lblModuleVersion.TabIndex = 40
        Me.lblModuleVersion.Text = "lblModuleVersion"
        '
        'chkAllFidel
        '
        Me.chkAllFidel.AutoSize = True
        Me.chkAllFidel.Checked = True
        Me.chkAllFidel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllFidel.Location = New System.Drawing.Point(573, 8)
        Me.chkAllFidel.Name = "chkAllFidel"
        Me.chkAllFidel.Size = New System.Drawing.Size(192, 17)
        Me.chkAllFidel.TabIndex = 44
        Me.chkAllFidel.Text = "Générer toutes les cartes de fidélité"
        Me.tTip.SetToolTip(Me.chkAllFidel, "Si cette case est cochée, toutes les cartes de fidélité seront générées et envoyé" & _
        "es vers Splio")
        Me.chkAllFidel.UseVisualStyleBackColor = True
        '
        'tbIdsArtTransport
        '
        Me.tbIdsArtTransport.Location = New System.Drawing.Point(191, 61)
        Me.tbIdsArtTransport.Name = "tbIdsArtTransport"
        Me.tbIdsArtTransport.Size = New System.Drawing.Size(157, 20)
        Me.tbIdsArtTransport.TabIndex = 45
        Me.tTip.SetToolTip(Me.tbIdsArtTransport, "Liste des codes Syvoza des articles entrant dans les ""frais de ports""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(séparés par un ;)")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(11, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 13)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "Codes articles transport"
        '
        'lblLastNorm
        '
        Me.lblLastNorm.AutoSize = True
        Me.lblLastNorm.Location = New System.Drawing.Point(359, 490)
        Me.lblLastNorm.Name = "lblLastNorm"
        Me.lblLastNorm.Size = New System.Drawing.Size(62, 13)
        Me.lblLastNorm.TabIndex = 48
        Me.lblLastNorm.Text = "lblLastNorm"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(239, 490)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 13)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "Dernière normalisation:"
        '
        'btNormalise
        '
        Me.btNormalise.Location = New System.Drawing.Point(429, 480)
        Me.btNormalise.Name = "btNormalise"
        Me.btNormalise.Size = New System.Drawing.Size(75, 23)
        Me.btNormalise.TabIndex = 49
        Me.btNormalise.Text = "Normaliser ..."
        Me.btNormalise.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btCancel
        Me.ClientSize = New System.Drawing.Size(772, 506)
        Me.Controls.Add(Me.btNormalise)
        Me.Controls.Add(Me.lblLastNorm)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.tbIdsArtTransport)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.chkAllFidel)
        Me.Controls.Add(Me.lblModuleVersion)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbGenerationDays)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.tbNotificationMail)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cbRefMagPV)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbWebMag)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkTransferFTP)
        Me.Controls.Add(Me.gbSplioFTP)
        Me.Controls.Add(Me.btCancel)
        Me.Controls.Add(Me.btOK)
        Me.Name = "frmOptions"
        Me.Text = "Options"
        Me.gbSplioFTP.ResumeLayout(False)
        Me.gbSplioFTP.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btCancel As System.Windows.Forms.Button
    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents chkTransferFTP As System.Windows.Forms.CheckBox
    Friend WithEvents gbSplioFTP As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSplioFTPPort As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSplioFTPUploadDirectory As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkSplioCompress As System.Windows.Forms.CheckBox
    Friend WithEvents txtSplioFTPPass As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSplioFTPUser As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSplioFTPServer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbWebMag As System.Windows.Forms.ComboBox
    Friend WithEvents cbRefMagPV As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbNotificationMail As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbContactsSyvoza As System.Windows.Forms.TextBox
    Friend WithEvents tbContactsSplio As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbStoresSyvoza As System.Windows.Forms.TextBox
    Friend WithEvents tbProductsSyvoza As System.Windows.Forms.TextBox
    Friend WithEvents tbOrdersSyvoza As System.Windows.Forms.TextBox
    Friend WithEvents tbOrderItemsSyvoza As System.Windows.Forms.TextBox
    Friend WithEvents tbOrderItemsSplio As System.Windows.Forms.TextBox
    Friend WithEvents tbOrdersSplio As System.Windows.Forms.TextBox
    Friend WithEvents tbProductsSplio As System.Windows.Forms.TextBox
    Friend WithEvents tbStoresSplio As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbGenerationDays As System.Windows.Forms.TextBox
    Friend WithEvents btSplioFTPTest As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblModuleVersion As System.Windows.Forms.Label
    Friend WithEvents txtSplioFTPOptOutDir As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chkAllFidel As System.Windows.Forms.CheckBox
    Friend WithEvents tbIdsArtTransport As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblLastNorm As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btNormalise As System.Windows.Forms.Button
End Class
