<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits Syvoza.slBase.frmBaseDlg

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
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
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lstCrit = New System.Windows.Forms.CheckedListBox()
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
        Me.tbIdsArtTransport = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbGenerationDays = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblLastNormalisationDate = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblModuleVersion = New System.Windows.Forms.Label()
        Me.lblCritList = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btPrestaShopFTPTest = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtPrestaShopFTPPort = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtPrestaShopFTPDownloadDirectory = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtPrestaShopFTPPass = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtPrestaShopFTPUser = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPrestaShopFTPServer = New System.Windows.Forms.TextBox()
        Me.chkAllFidel = New System.Windows.Forms.CheckBox()
        Me.gbSplioFTP.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btCancel
        '
        Me.btCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btCancel.Location = New System.Drawing.Point(822, 480)
        Me.btCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(62, 22)
        Me.btCancel.TabIndex = 9
        Me.btCancel.Text = "Annuler"
        Me.btCancel.UseVisualStyleBackColor = True
        '
        'btOK
        '
        Me.btOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btOK.Location = New System.Drawing.Point(754, 480)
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
        Me.tTip.SetToolTip(Me.cbWebMag, "Magasin Web PelnoRia pour la clôture automatique des caisses")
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
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(179, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Critères de récupération des produits"
        '
        'lstCrit
        '
        Me.lstCrit.CheckOnClick = True
        Me.lstCrit.FormattingEnabled = True
        Me.lstCrit.Location = New System.Drawing.Point(191, 60)
        Me.lstCrit.Name = "lstCrit"
        Me.lstCrit.Size = New System.Drawing.Size(156, 199)
        Me.lstCrit.TabIndex = 2
        Me.tTip.SetToolTip(Me.lstCrit, "Liste des critères à utiliser pour la récupération des produits")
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(870, 128)
        Me.TableLayoutPanel1.TabIndex = 28
        '
        'tbOrderItemsSplio
        '
        Me.tbOrderItemsSplio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbOrderItemsSplio.Location = New System.Drawing.Point(318, 106)
        Me.tbOrderItemsSplio.Margin = New System.Windows.Forms.Padding(0)
        Me.tbOrderItemsSplio.Name = "tbOrderItemsSplio"
        Me.tbOrderItemsSplio.Size = New System.Drawing.Size(551, 20)
        Me.tbOrderItemsSplio.TabIndex = 9
        '
        'tbOrdersSplio
        '
        Me.tbOrdersSplio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbOrdersSplio.Location = New System.Drawing.Point(318, 85)
        Me.tbOrdersSplio.Margin = New System.Windows.Forms.Padding(0)
        Me.tbOrdersSplio.Name = "tbOrdersSplio"
        Me.tbOrdersSplio.Size = New System.Drawing.Size(551, 20)
        Me.tbOrdersSplio.TabIndex = 7
        '
        'tbProductsSplio
        '
        Me.tbProductsSplio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbProductsSplio.Location = New System.Drawing.Point(318, 64)
        Me.tbProductsSplio.Margin = New System.Windows.Forms.Padding(0)
        Me.tbProductsSplio.Name = "tbProductsSplio"
        Me.tbProductsSplio.Size = New System.Drawing.Size(551, 20)
        Me.tbProductsSplio.TabIndex = 5
        '
        'tbStoresSplio
        '
        Me.tbStoresSplio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbStoresSplio.Location = New System.Drawing.Point(318, 43)
        Me.tbStoresSplio.Margin = New System.Windows.Forms.Padding(0)
        Me.tbStoresSplio.Name = "tbStoresSplio"
        Me.tbStoresSplio.Size = New System.Drawing.Size(551, 20)
        Me.tbStoresSplio.TabIndex = 3
        '
        'tbStoresSyvoza
        '
        Me.tbStoresSyvoza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbStoresSyvoza.Location = New System.Drawing.Point(82, 43)
        Me.tbStoresSyvoza.Margin = New System.Windows.Forms.Padding(0)
        Me.tbStoresSyvoza.Name = "tbStoresSyvoza"
        Me.tbStoresSyvoza.ReadOnly = True
        Me.tbStoresSyvoza.Size = New System.Drawing.Size(235, 20)
        Me.tbStoresSyvoza.TabIndex = 2
        '
        'tbContactsSplio
        '
        Me.tbContactsSplio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbContactsSplio.Location = New System.Drawing.Point(318, 22)
        Me.tbContactsSplio.Margin = New System.Windows.Forms.Padding(0)
        Me.tbContactsSplio.Name = "tbContactsSplio"
        Me.tbContactsSplio.Size = New System.Drawing.Size(551, 20)
        Me.tbContactsSplio.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(321, 1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(545, 20)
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
        Me.Label18.Size = New System.Drawing.Size(229, 20)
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
        Me.tbContactsSyvoza.Size = New System.Drawing.Size(235, 20)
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
        Me.tbProductsSyvoza.Size = New System.Drawing.Size(235, 20)
        Me.tbProductsSyvoza.TabIndex = 4
        '
        'tbOrdersSyvoza
        '
        Me.tbOrdersSyvoza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbOrdersSyvoza.Location = New System.Drawing.Point(82, 85)
        Me.tbOrdersSyvoza.Margin = New System.Windows.Forms.Padding(0)
        Me.tbOrdersSyvoza.Name = "tbOrdersSyvoza"
        Me.tbOrdersSyvoza.ReadOnly = True
        Me.tbOrdersSyvoza.Size = New System.Drawing.Size(235, 20)
        Me.tbOrdersSyvoza.TabIndex = 6
        '
        'tbOrderItemsSyvoza
        '
        Me.tbOrderItemsSyvoza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbOrderItemsSyvoza.Location = New System.Drawing.Point(82, 106)
        Me.tbOrderItemsSyvoza.Margin = New System.Windows.Forms.Padding(0)
        Me.tbOrderItemsSyvoza.Name = "tbOrderItemsSyvoza"
        Me.tbOrderItemsSyvoza.ReadOnly = True
        Me.tbOrderItemsSyvoza.Size = New System.Drawing.Size(235, 20)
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
        'tbIdsArtTransport
        '
        Me.tbIdsArtTransport.Location = New System.Drawing.Point(191, 269)
        Me.tbIdsArtTransport.Name = "tbIdsArtTransport"
        Me.tbIdsArtTransport.Size = New System.Drawing.Size(157, 20)
        Me.tbIdsArtTransport.TabIndex = 31
        Me.tTip.SetToolTip(Me.tbIdsArtTransport, "Liste des codes Syvoza des articles entrant dans les ""frais de ports""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(séparés par un ;)")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(13, 272)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 13)
        Me.Label21.TabIndex = 32
        Me.Label21.Text = "Codes articles transport"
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
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(230, 489)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(153, 13)
        Me.Label23.TabIndex = 37
        Me.Label23.Text = "Dernière date de normalisation:"
        '
        'lblLastNormalisationDate
        '
        Me.lblLastNormalisationDate.AutoSize = True
        Me.lblLastNormalisationDate.Location = New System.Drawing.Point(389, 489)
        Me.lblLastNormalisationDate.Name = "lblLastNormalisationDate"
        Me.lblLastNormalisationDate.Size = New System.Drawing.Size(34, 13)
        Me.lblLastNormalisationDate.TabIndex = 38
        Me.lblLastNormalisationDate.Text = "x/x/X"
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
        'lblCritList
        '
        Me.lblCritList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCritList.Location = New System.Drawing.Point(29, 89)
        Me.lblCritList.Name = "lblCritList"
        Me.lblCritList.Size = New System.Drawing.Size(141, 167)
        Me.lblCritList.TabIndex = 41
        Me.lblCritList.Text = "critlist"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btPrestaShopFTPTest)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.txtPrestaShopFTPPort)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.txtPrestaShopFTPDownloadDirectory)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.txtPrestaShopFTPPass)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.txtPrestaShopFTPUser)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.txtPrestaShopFTPServer)
        Me.GroupBox2.Location = New System.Drawing.Point(632, 90)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(252, 182)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Serveur FTP PrestaShop"
        '
        'btPrestaShopFTPTest
        '
        Me.btPrestaShopFTPTest.Location = New System.Drawing.Point(163, 153)
        Me.btPrestaShopFTPTest.Name = "btPrestaShopFTPTest"
        Me.btPrestaShopFTPTest.Size = New System.Drawing.Size(75, 23)
        Me.btPrestaShopFTPTest.TabIndex = 17
        Me.btPrestaShopFTPTest.Text = "Test FTP"
        Me.btPrestaShopFTPTest.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(13, 45)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 13)
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "Port"
        '
        'txtPrestaShopFTPPort
        '
        Me.txtPrestaShopFTPPort.Location = New System.Drawing.Point(138, 42)
        Me.txtPrestaShopFTPPort.Name = "txtPrestaShopFTPPort"
        Me.txtPrestaShopFTPPort.Size = New System.Drawing.Size(100, 20)
        Me.txtPrestaShopFTPPort.TabIndex = 1
        Me.txtPrestaShopFTPPort.Text = "21"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(13, 123)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 13)
        Me.Label28.TabIndex = 14
        Me.Label28.Text = "Répertoire"
        '
        'txtPrestaShopFTPDownloadDirectory
        '
        Me.txtPrestaShopFTPDownloadDirectory.Location = New System.Drawing.Point(138, 120)
        Me.txtPrestaShopFTPDownloadDirectory.Name = "txtPrestaShopFTPDownloadDirectory"
        Me.txtPrestaShopFTPDownloadDirectory.Size = New System.Drawing.Size(100, 20)
        Me.txtPrestaShopFTPDownloadDirectory.TabIndex = 4
        Me.txtPrestaShopFTPDownloadDirectory.Text = "\"
        Me.tTip.SetToolTip(Me.txtPrestaShopFTPDownloadDirectory, "Répertoire de dépot des fichiers")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(13, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(58, 13)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "Adresse IP"
        '
        'txtPrestaShopFTPPass
        '
        Me.txtPrestaShopFTPPass.Location = New System.Drawing.Point(138, 92)
        Me.txtPrestaShopFTPPass.Name = "txtPrestaShopFTPPass"
        Me.txtPrestaShopFTPPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPrestaShopFTPPass.Size = New System.Drawing.Size(100, 20)
        Me.txtPrestaShopFTPPass.TabIndex = 3
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(13, 69)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(84, 13)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Nom d'utilisateur"
        '
        'txtPrestaShopFTPUser
        '
        Me.txtPrestaShopFTPUser.Location = New System.Drawing.Point(138, 66)
        Me.txtPrestaShopFTPUser.Name = "txtPrestaShopFTPUser"
        Me.txtPrestaShopFTPUser.Size = New System.Drawing.Size(100, 20)
        Me.txtPrestaShopFTPUser.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(13, 95)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(71, 13)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Mot de passe"
        '
        'txtPrestaShopFTPServer
        '
        Me.txtPrestaShopFTPServer.Location = New System.Drawing.Point(138, 19)
        Me.txtPrestaShopFTPServer.Name = "txtPrestaShopFTPServer"
        Me.txtPrestaShopFTPServer.Size = New System.Drawing.Size(100, 20)
        Me.txtPrestaShopFTPServer.TabIndex = 0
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
        Me.tTip.SetToolTip(Me.chkAllFidel, "Si cette case est cochée, toutes les cartes de fidélité seront générées et envoyé" &
        "es vers Splio")
        Me.chkAllFidel.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btCancel
        Me.ClientSize = New System.Drawing.Size(891, 506)
        Me.Controls.Add(Me.chkAllFidel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblCritList)
        Me.Controls.Add(Me.lblModuleVersion)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.lblLastNormalisationDate)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbGenerationDays)
        Me.Controls.Add(Me.tbIdsArtTransport)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.tbNotificationMail)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lstCrit)
        Me.Controls.Add(Me.Label9)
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
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btCancel As Button
    Friend WithEvents btOK As Button
    Friend WithEvents chkTransferFTP As CheckBox
    Friend WithEvents gbSplioFTP As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtSplioFTPPort As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtSplioFTPUploadDirectory As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents chkSplioCompress As CheckBox
    Friend WithEvents txtSplioFTPPass As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtSplioFTPUser As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtSplioFTPServer As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cbWebMag As ComboBox
    Friend WithEvents cbRefMagPV As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lstCrit As CheckedListBox
    Friend WithEvents Label10 As Label
    Friend WithEvents tbNotificationMail As TextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents tbContactsSyvoza As TextBox
    Friend WithEvents tbContactsSplio As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents tbStoresSyvoza As TextBox
    Friend WithEvents tbProductsSyvoza As TextBox
    Friend WithEvents tbOrdersSyvoza As TextBox
    Friend WithEvents tbOrderItemsSyvoza As TextBox
    Friend WithEvents tbOrderItemsSplio As TextBox
    Friend WithEvents tbOrdersSplio As TextBox
    Friend WithEvents tbProductsSplio As TextBox
    Friend WithEvents tbStoresSplio As TextBox
    Friend WithEvents tbIdsArtTransport As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents tbGenerationDays As TextBox
    Friend WithEvents btSplioFTPTest As Button
    Friend WithEvents Label23 As Label
    Friend WithEvents lblLastNormalisationDate As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents lblModuleVersion As Label
    Friend WithEvents txtSplioFTPOptOutDir As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents lblCritList As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents btPrestaShopFTPTest As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents txtPrestaShopFTPPort As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents txtPrestaShopFTPDownloadDirectory As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents txtPrestaShopFTPPass As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtPrestaShopFTPUser As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents txtPrestaShopFTPServer As TextBox
    Friend WithEvents chkAllFidel As CheckBox
End Class
