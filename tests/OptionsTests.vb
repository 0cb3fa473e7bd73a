''' <summary>
''' Tests the options dialog against a new database and configuration file: each test opens it
''' through Dialog.Open and reads its messages through Dialog.Click. Stored fills in a configuration
''' that is written to the file before the dialog reads it. One test checks that opening shows the
''' stored values and the database's criteria and stores. Another checks that OK saves every field,
''' by reading the file back. A theory checks that a rejected entry shows its message, keeps the
''' dialog open and leaves the file byte for byte as it was.
''' </summary>
Public Class OptionsTests
    ''' <summary>
    ''' A stored configuration: two of the criteria and one the database no longer has, the stores,
    ''' some FTP fields and header texts.
    ''' </summary>
    Private Shared Sub Stored(ByVal c As Configuration)
        ' Ids 3 and 1 match rows of the test database and 99 matches none, so only two items come
        ' out checked.
        c.idCriteres = "3;1;99"
        c.DaysToGenerate = 15
        c.GenerateAllFidel = False
        ' The dialog shows these by store name: 30 is Boutique Centre and 20 is Magasin Web in the
        ' test database, as the asserts on cbWebMag and cbRefMagPV show.
        c.idMagWeb = 30
        c.idMagRefPV = 20
        c.idArtSpeciaux = "PORT1;PORT2"
        c.SplioFTPServer = "splio.test"
        c.SplioFTPPort = 2121
        c.SplioFTPUploadDirectory = "/upload"
        c.PrestaShopFTPUser = "shop"
        c.notificationMail = "admin@shop.test"
        c.LastPhoneNormalization = New Date(2026, 3, 4, 5, 6, 0)
        ' Indexing headers by the enum works because a new configuration holds one header per
        ' OutputFileType in the enum's order, so Contact is item 0 and OrderItems item 4.
        c.headers(def.OutputFileType.Contact).SyvozaFields = "num_carte;nom"
        c.headers(def.OutputFileType.Contact).FileHeader = "card;lastname"
        c.headers(def.OutputFileType.OrderItems).FileHeader = "order;item"
    End Sub

    <Fact>
    Public Sub OpeningShowsTheStoredSettingsAndTheDatabasesLists()
        Using frm = Dialog.Open(AddressOf Stored)
            Dim names = frm.lstCrit.Items.Cast(Of ListItem).Select(Function(x) x.Value)
            Assert.Equal({"Collection", "Marque", "Saison"}, names)
            Assert.Equal({"Collection", "Saison"}, frm.lstCrit.CheckedItems.Cast(Of ListItem).Select(Function(x) x.Value))
            Assert.Equal("Collection;Saison", frm.lblCritList.Text)
            For Each cb In {frm.cbWebMag, frm.cbRefMagPV}
                Assert.Equal({"Boutique Centre", "Magasin Web"}, cb.Items.Cast(Of ListItem).Select(Function(x) x.Value))
            Next
            Assert.Equal("Boutique Centre", frm.cbWebMag.Text)
            Assert.Equal("Magasin Web", frm.cbRefMagPV.Text)
            Assert.Equal("15", frm.tbGenerationDays.Text)
            Assert.False(frm.chkAllFidel.Checked)
            Assert.True(frm.chkTransferFTP.Checked)
            Assert.Equal("PORT1;PORT2", frm.tbIdsArtTransport.Text)
            Assert.Equal("splio.test", frm.txtSplioFTPServer.Text)
            Assert.Equal("2121", frm.txtSplioFTPPort.Text)
            Assert.Equal("/upload", frm.txtSplioFTPUploadDirectory.Text)
            ' Fields that Stored does not set show the Configuration defaults, here "\" for the
            ' opt-out directory and 21 for the shop's port.
            Assert.Equal("\", frm.txtSplioFTPOptOutDir.Text)
            Assert.Equal("shop", frm.txtPrestaShopFTPUser.Text)
            Assert.Equal("21", frm.txtPrestaShopFTPPort.Text)
            Assert.Equal("admin@shop.test", frm.tbNotificationMail.Text)
            Assert.Equal("num_carte;nom", frm.tbContactsSyvoza.Text)
            Assert.Equal("card;lastname", frm.tbContactsSplio.Text)
            Assert.Equal("order;item", frm.tbOrderItemsSplio.Text)
            Assert.Equal(New Date(2026, 3, 4, 5, 6, 0).ToString("g"), frm.lblLastNormalisationDate.Text)
            Assert.Equal(GetType(extSplio.frmOptions).Assembly.GetName().Version.ToString, frm.lblModuleVersion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OKStoresEveryField()
        Using frm = Dialog.Open()
            ' Checking items 0 and 2, Collection and Saison, stores "3;1": their ids in list
            ' order.
            frm.lstCrit.SetItemChecked(0, True)
            frm.lstCrit.SetItemChecked(2, True)
            frm.tbGenerationDays.Text = "30"
            frm.chkTransferFTP.Checked = False
            ' Index 1 is Magasin Web and index 0 is Boutique Centre, so idMagWeb is saved as 20
            ' and idMagRefPV as 30.
            frm.cbWebMag.SelectedIndex = 1
            frm.cbRefMagPV.SelectedIndex = 0
            frm.txtSplioFTPServer.Text = "ftp.splio.test"
            frm.txtSplioFTPPort.Text = "2121"
            ' Backslashes are saved as forward slashes, so this becomes "/in/files", and "\out"
            ' below becomes "/out".
            frm.txtSplioFTPUploadDirectory.Text = "\in\files"
            frm.txtPrestaShopFTPPort.Text = "2200"
            frm.txtPrestaShopFTPDownloadDirectory.Text = "\out"
            frm.tbContactsSplio.Text = "card;lastname"
            frm.tbOrderItemsSplio.Text = "order;item"
            ' An empty result means the dialog wrote nothing to standard output, so it showed no
            ' error.
            Assert.Equal("", Dialog.Click(frm.btOK))
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        ' Read back from the file after the dialog is disposed, so these values are what OK wrote.
        Dim saved = ConfigurationManager.ReadConfig()
        Assert.Equal("3;1", saved.idCriteres)
        Assert.Equal(30, saved.DaysToGenerate)
        Assert.False(saved.FTPDoTransfer)
        Assert.Equal(20, saved.idMagWeb)
        Assert.Equal(30, saved.idMagRefPV)
        Assert.Equal("ftp.splio.test", saved.SplioFTPServer)
        Assert.Equal(2121, saved.SplioFTPPort)
        Assert.Equal("/in/files", saved.SplioFTPUploadDirectory)
        Assert.Equal(2200, saved.PrestaShopFTPPort)
        Assert.Equal("/out", saved.PrestaShopFTPDownloadDirectory)
        Assert.Equal("card;lastname", saved.headers.First(Function(x) x.OutputType = def.OutputFileType.Contact).FileHeader)
        Assert.Equal("order;item", saved.headers.First(Function(x) x.OutputType = def.OutputFileType.OrderItems).FileHeader)
    End Sub

    <Theory>
    <InlineData("txtSplioFTPPort", "2x", "Le numéro de port saisi est invalide")>
    <InlineData("txtPrestaShopFTPPort", "", "Le numéro de port saisi est invalide")>
    <InlineData("lstCrit", "", "Vous devez sélectionner au moins un critère")>
    <InlineData("tbGenerationDays", "7.5", "Le nombre de jours à générer doit être un entier")>
    Public Sub ARejectedEntryStoresNothing(ByVal field As String, ByVal text As String, ByVal message As String)
        Using frm = Dialog.Open(AddressOf Stored)
            ' The file as Dialog.Open wrote it, compared byte for byte after the rejected OK.
            Dim before = File.ReadAllBytes(Dialog.ConfigFile)
            ' Valid changes to other fields, so that a partial save would show up in the file.
            frm.txtSplioFTPServer.Text = "changed.test"
            frm.tbNotificationMail.Text = "changed@shop.test"
            If field = "lstCrit" Then
                For i = 0 To frm.lstCrit.Items.Count - 1
                    frm.lstCrit.SetItemChecked(i, False)
                Next
            Else
                ' Controls.Find also searches nested containers, and Single requires exactly one
                ' control with that name.
                frm.Controls.Find(field, True).Single.Text = text
            End If
            Assert.Equal("[Erreur de saisie] " & message, Dialog.Click(frm.btOK).Trim)
            Assert.Equal(DialogResult.None, frm.DialogResult)
            Assert.True(frm.Visible)
            Assert.Equal(before, File.ReadAllBytes(Dialog.ConfigFile))
            ' Written again, gConfig gives the same file: it has not changed either.
            ConfigurationManager.WriteConfig()
            Assert.Equal(before, File.ReadAllBytes(Dialog.ConfigFile))
        End Using
    End Sub
End Class
