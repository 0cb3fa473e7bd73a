' Options dialog that loads the global configuration object into its controls, validates the input
' and writes it back on OK, and can test each FTP section. Load binds three lists from the
' database, then copies every def.gConfig value into its control. btOK_Click runs its checks in
' order and stops at the first failure; it then copies the controls back and saves once through
' ConfigurationManager.WriteConfig. The two test buttons store and save only their own FTP fields
' before connecting, so a test changes the stored settings even if the dialog is then cancelled.
Imports System.IO
Imports SplioExport
Imports Syvoza.slTools

Public Class frmOptions
    Inherits Syvoza.slBase.frmBaseDlg
    ''' <summary>
    ''' The lists must be bound before the saved IDs are applied: checking criteria and setting
    ''' SelectedValue only match items that already exist.
    ''' </summary>
    Public Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using myDC = New dcSplioDataContext(def.gCxString)
            lstCrit.DisplayMember = "Value"
            lstCrit.ValueMember = "ID"
            ' Each list shows ListItem.Value and exposes ListItem.ID. The DataSource is assigned
            ' inside the Using block, so the query is bound while the data context is still open.
            lstCrit.DataSource = (From c In myDC.Critere Order By c.nom Select New ListItem(c.nom, c.id))
            cbWebMag.DisplayMember = "Value"
            cbWebMag.ValueMember = "ID"
            cbWebMag.DataSource = (From c In myDC.FournMag Where c.type = 2 Order By c.raison_sociale Select New ListItem(c.raison_sociale, c.id))
            cbRefMagPV.DisplayMember = "Value"
            cbRefMagPV.ValueMember = "ID"
            ' This is the same type-2 supplier set as the combo above, but built as a separate
            ' query. Each combo therefore gets its own list, and selecting in one does not move
            ' the other.
            cbRefMagPV.DataSource = (From c In myDC.FournMag Where c.type = 2 Order By c.raison_sociale Select New ListItem(c.raison_sociale, c.id))
        End Using
        ' idCriteres is a semicolon-separated ID list, for example "3;7" becomes {"3","7"]. Each
        ' item ID is converted to a string before it is compared against these entries.
        Dim toDisp = def.gConfig.idCriteres.Split(";"c).ToList
        ' The integer Count is used as a Boolean here, so any nonzero count counts as True.
        If toDisp.Count Then
            For i = 0 To lstCrit.Items.Count - 1
                If toDisp.Contains(DirectCast(lstCrit.Items(i), ListItem).ID.ToString) Then lstCrit.SetItemChecked(i, True)
            Next
        End If
        tbGenerationDays.Text = def.gConfig.DaysToGenerate.ToString
        chkAllFidel.Checked = def.gConfig.GenerateAllFidel
        cbWebMag.SelectedValue = def.gConfig.idMagWeb
        cbRefMagPV.SelectedValue = def.gConfig.idMagRefPV
        tbIdsArtTransport.Text = def.gConfig.idArtSpeciaux
        chkTransferFTP.Checked = def.gConfig.FTPDoTransfer
        txtSplioFTPServer.Text = def.gConfig.SplioFTPServer
        txtSplioFTPPort.Text = def.gConfig.SplioFTPPort
        txtSplioFTPUser.Text = def.gConfig.SplioFTPUser
        txtSplioFTPPass.Text = def.gConfig.SplioFTPPassword
        txtSplioFTPUploadDirectory.Text = def.gConfig.SplioFTPUploadDirectory
        txtSplioFTPOptOutDir.Text = def.gConfig.SplioFTPOptOutDir
        txtPrestaShopFTPServer.Text = def.gConfig.PrestaShopFTPServer
        txtPrestaShopFTPPort.Text = def.gConfig.PrestaShopFTPPort
        txtPrestaShopFTPUser.Text = def.gConfig.PrestaShopFTPUser
        txtPrestaShopFTPPass.Text = def.gConfig.PrestaShopFTPPassword
        txtPrestaShopFTPDownloadDirectory.Text = def.gConfig.PrestaShopFTPDownloadDirectory
        chkSplioCompress.Checked = def.gConfig.CompressFile
        tbNotificationMail.Text = def.gConfig.notificationMail
        ' First throws if headers has no entry for the requested output type. Each of the five
        ' types read here must therefore be present in the configuration. The Syvoza fields appear
        ' on the left and the Splio file header on the right.
        tbContactsSyvoza.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Contact).SyvozaFields
        tbContactsSplio.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Contact).FileHeader
        tbStoresSyvoza.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Store).SyvozaFields
        tbStoresSplio.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Store).FileHeader
        tbProductsSyvoza.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Products).SyvozaFields
        tbProductsSplio.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Products).FileHeader
        tbOrdersSyvoza.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Orders).SyvozaFields
        tbOrdersSplio.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Orders).FileHeader
        tbOrderItemsSyvoza.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.OrderItems).SyvozaFields
        tbOrderItemsSplio.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.OrderItems).FileHeader
        ' The "g" format gives the general short date and time of the current culture.
        lblLastNormalisationDate.Text = def.gConfig.LastPhoneNormalization.ToString("g")
        lblModuleVersion.Text = My.Application.Info.Version.ToString
    End Sub

    ''' <summary>
    ''' Setting DialogResult to None on a failed check keeps the dialog open so the user can correct
    ''' the entry. Nothing is written to def.gConfig until every check has passed.
    ''' </summary>
    Private Sub btOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btOK.Click
        If Not cTools.IsInteger(txtSplioFTPPort.Text) Then
            SyvozaMessage.Show("Le numéro de port saisi est invalide",
                               "Erreur de saisie")
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        If Not cTools.IsInteger(txtPrestaShopFTPPort.Text) Then
            SyvozaMessage.Show("Le numéro de port saisi est invalide",
                               "Erreur de saisie")
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        If lstCrit.CheckedIndices.Count = 0 Then
            SyvozaMessage.Show("Vous devez sélectionner au moins un critère",
                                "Erreur de saisie")
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        If Not cTools.IsInteger(tbGenerationDays.Text) Then
            SyvozaMessage.Show("Le nombre de jours à générer doit être un entier",
                                "Erreur de saisie")
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        ' This builds "3;7;" from the checked IDs, and the next step removes the trailing
        ' semicolon. Remove(Length - 1) is only reached after the check that at least one
        ' criterion is checked, so the string is never empty here.
        Dim myCrit As String = ""
        For Each itm As ListItem In lstCrit.CheckedItems
            myCrit &= String.Format("{0};", itm.ID)
        Next
        def.gConfig.idCriteres = myCrit.Remove(myCrit.Length - 1)
        def.gConfig.DaysToGenerate = CInt(tbGenerationDays.Text)
        def.gConfig.GenerateAllFidel = chkAllFidel.Checked
        def.gConfig.FTPDoTransfer = chkTransferFTP.Checked
        def.gConfig.SplioFTPServer = txtSplioFTPServer.Text
        def.gConfig.SplioFTPPort = CInt(txtSplioFTPPort.Text)
        def.gConfig.SplioFTPUser = txtSplioFTPUser.Text
        def.gConfig.SplioFTPPassword = txtSplioFTPPass.Text
        ' Backslashes become forward slashes, so "out\splio" is stored as "out/splio".
        def.gConfig.SplioFTPUploadDirectory = txtSplioFTPUploadDirectory.Text.Replace("\", "/")
        def.gConfig.SplioFTPOptOutDir = txtSplioFTPOptOutDir.Text
        def.gConfig.PrestaShopFTPServer = txtPrestaShopFTPServer.Text
        def.gConfig.PrestaShopFTPPort = CInt(txtPrestaShopFTPPort.Text)
        def.gConfig.PrestaShopFTPUser = txtPrestaShopFTPUser.Text
        def.gConfig.PrestaShopFTPPassword = txtPrestaShopFTPPass.Text
        def.gConfig.PrestaShopFTPDownloadDirectory = txtPrestaShopFTPDownloadDirectory.Text.Replace("\", "/")
        def.gConfig.CompressFile = chkSplioCompress.Checked
        def.gConfig.notificationMail = tbNotificationMail.Text

        ' If no store is selected, SelectedValue is Nothing and CType turns it into 0.
        def.gConfig.idMagWeb = CType(cbWebMag.SelectedValue, Integer)
        def.gConfig.idMagRefPV = CType(cbRefMagPV.SelectedValue, Integer)
        def.gConfig.idArtSpeciaux = tbIdsArtTransport.Text
        ' Only the Splio headers are stored; the Syvoza field boxes are read-only.
        def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Contact).FileHeader = tbContactsSplio.Text
        def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Store).FileHeader = tbStoresSplio.Text
        def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Products).FileHeader = tbProductsSplio.Text
        def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Orders).FileHeader = tbOrdersSplio.Text
        def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.OrderItems).FileHeader = tbOrderItemsSplio.Text

        ' All fields are saved in a single write, and only after every value has been assigned.
        ConfigurationManager.WriteConfig()
    End Sub

    ''' <summary>
    ''' Only the port is validated here. The criteria and day checks from OK do not apply to the
    ''' test.
    ''' </summary>
    Private Sub btSplioFTPTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSplioFTPTest.Click
        Dim errMsg = ""
        If Not cTools.IsInteger(txtSplioFTPPort.Text) Then
            SyvozaMessage.Show("Le numéro de port saisi est invalide",
                               "Erreur de saisie")
            Exit Sub
        End If
        ' The on-screen Splio FTP fields are copied into def.gConfig and saved before the upload.
        ' They remain stored whatever the outcome of the test.
        def.gConfig.SplioFTPServer = txtSplioFTPServer.Text
        def.gConfig.SplioFTPPort = CInt(txtSplioFTPPort.Text)
        def.gConfig.SplioFTPUser = txtSplioFTPUser.Text
        def.gConfig.SplioFTPPassword = txtSplioFTPPass.Text
        def.gConfig.SplioFTPUploadDirectory = txtSplioFTPUploadDirectory.Text.Replace("\", "/")
        ConfigurationManager.WriteConfig()
        ' A small text file is written, overwriting any earlier one, in the application's startup
        ' folder, and that file is then sent as the upload test.
        Dim myFile = Path.Combine(Application.StartupPath, "test.csv")
        System.IO.File.WriteAllText(myFile, "test syvoza")
        If SplioFTP.Upload(myFile, errMsg) Then
            SyvozaMessage.Show("Configuration vérifiée", "FTP")
        Else
            SyvozaMessage.Show("Erreur d'envoi de fichier", errMsg, "FTP")
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the Splio test but only connects and sends no file. Only the PrestaShop fields
    ''' are stored and saved.
    ''' </summary>
    Private Sub btPrestaShopFTPTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPrestaShopFTPTest.Click
        Dim errMsg = ""
        If Not cTools.IsInteger(txtPrestaShopFTPPort.Text) Then
            SyvozaMessage.Show("Le numéro de port saisi est invalide",
                               "Erreur de saisie")
            Exit Sub
        End If
        def.gConfig.PrestaShopFTPServer = txtPrestaShopFTPServer.Text
        def.gConfig.PrestaShopFTPPort = CInt(txtPrestaShopFTPPort.Text)
        def.gConfig.PrestaShopFTPUser = txtPrestaShopFTPUser.Text
        def.gConfig.PrestaShopFTPPassword = txtPrestaShopFTPPass.Text
        def.gConfig.PrestaShopFTPDownloadDirectory = txtPrestaShopFTPDownloadDirectory.Text.Replace("\", "/")
        ConfigurationManager.WriteConfig()
        If PrestaShopFTP.Connect(errMsg) Then
            SyvozaMessage.Show("Configuration vérifiée", "FTP")
        Else
            SyvozaMessage.Show("Erreur de connexion", errMsg, "FTP")
        End If
    End Sub

    ''' <summary>
    ''' ItemCheck is raised before the item's checked state actually changes.
    ''' </summary>
    Private Sub lstCrit_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstCrit.ItemCheck
        ' BeginInvoke allows the checked items collection to update before the method is called.
        BeginInvoke(New MethodInvoker(AddressOf CheckedItemsToString))
    End Sub

    ''' <summary>
    ''' This joins the display texts of the checked criteria, for example "Alpha;Beta", and shows
    ''' the result in lblCritList.
    ''' </summary>
    Private Sub CheckedItemsToString()
        lblCritList.Text = String.Join(";", lstCrit.CheckedItems.Cast(Of ListItem).Select(Function(x) x.Value))
    End Sub
End Class
