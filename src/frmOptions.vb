' Options dialog that shows the export settings held in def.gConfig, lets the user edit them, and
' writes them back. On load, two combo boxes are filled with the type-2 FournMags rows sorted by
' raison_sociale. Each configuration value, including the Syvoza field list and Splio header for
' the five output file types, is then copied into its control. btOK_Click checks the port and day
' count, copies the values back into def.gConfig and saves them through
' ConfigurationManager.WriteConfig. The FTP test saves only the connection settings before
' uploading a test file, and the normalize button runs NormalizeMobile10.Start from the stored
' LastPhoneNormalization value.
Imports SplioExport

Public Class frmOptions
    Inherits Syvoza.slBase.frmBaseDlg

    Public Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The context is open only for the two queries; ToList loads the rows into a list before
        ' the Using block disposes it. Each ListItem shows raison_sociale through "Value" and
        ' yields c.id through "ID", so SelectedValue is the integer id.
        Using ctx As New dcSplioDataContext(def.gCxString)
            cbWebMag.DisplayMember = "Value"
            cbWebMag.ValueMember = "ID"
            cbWebMag.DataSource = ( _
              From c In ctx.FournMags _
              Where c.type = 2 _
              Order By c.raison_sociale _
              Select New Syvoza.slTools.ListItem(c.raison_sociale, c.id)).ToList
            ' The same rows are queried again into a separate list, so each combo has its own
            ' binding and the two selections move independently.
            cbRefMagPV.DisplayMember = "Value"
            cbRefMagPV.ValueMember = "ID"
            cbRefMagPV.DataSource = ( _
              From c In ctx.FournMags _
              Where c.type = 2 _
              Order By c.raison_sociale _
              Select New Syvoza.slTools.ListItem(c.raison_sociale, c.id)).ToList
        End Using
        lblLastNorm.Text = def.gConfig.LastPhoneNormalization.ToString()
        tbGenerationDays.Text = def.gConfig.DaysToGenerate.ToString()
        chkAllFidel.Checked = def.gConfig.GenerateAllFidel
        ' SelectedValue is matched against the bound ID values, so it must be set after
        ' DataSource; an id not in the list selects no row.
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
        chkSplioCompress.Checked = def.gConfig.CompressFile
        tbNotificationMail.Text = def.gConfig.notificationMail
        ' First requires one headers entry per output type and throws when a type has none, which
        ' stops the load before the later fields are filled.
        tbContactsSyvoza.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Contacts).SyvozaFields
        tbContactsSplio.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Contacts).FileHeader
        tbStoresSyvoza.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Stores).SyvozaFields
        tbStoresSplio.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Stores).FileHeader
        tbProductsSyvoza.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Products).SyvozaFields
        tbProductsSplio.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Products).FileHeader
        tbOrdersSyvoza.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Orders).SyvozaFields
        tbOrdersSplio.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Orders).FileHeader
        tbOrderItemsSyvoza.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.OrderItems).SyvozaFields
        tbOrderItemsSplio.Text = def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.OrderItems).FileHeader
        ' Shows the running application's assembly version, not a configuration value.
        lblModuleVersion.Text = My.Application.Info.Version.ToString
    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        ' The port is checked before the day count, so at most one message appears. For example,
        ' port "21a" shows the port error and leaves def.gConfig unchanged; nothing is assigned
        ' until both fields pass.
        If Not Syvoza.slTools.cTools.IsInteger(txtSplioFTPPort.Text) Then
            Syvoza.slTools.SyvozaMessage.Show("Le numéro de port saisi est invalide", "Erreur de saisie")
        Else
            If Not Syvoza.slTools.cTools.IsInteger(tbGenerationDays.Text) Then
                Syvoza.slTools.SyvozaMessage.Show("Le nombre de jours à générer doit être un entier", "Erreur de saisie")
            Else
                def.gConfig.DaysToGenerate = CInt(tbGenerationDays.Text)
                def.gConfig.GenerateAllFidel = chkAllFidel.Checked
                def.gConfig.FTPDoTransfer = chkTransferFTP.Checked
                def.gConfig.SplioFTPServer = txtSplioFTPServer.Text
                def.gConfig.SplioFTPPort = CInt(txtSplioFTPPort.Text)
                def.gConfig.SplioFTPUser = txtSplioFTPUser.Text
                def.gConfig.SplioFTPPassword = txtSplioFTPPass.Text
                ' Backslashes become forward slashes for the FTP path, so "\exports\in" is stored
                ' as "/exports/in".
                def.gConfig.SplioFTPUploadDirectory = txtSplioFTPUploadDirectory.Text.Replace("\", "/")
                def.gConfig.SplioFTPOptOutDir = txtSplioFTPOptOutDir.Text
                def.gConfig.CompressFile = chkSplioCompress.Checked
                def.gConfig.notificationMail = tbNotificationMail.Text
                ' Converts the id of the selected ListItem back to an integer for storage.
                def.gConfig.idMagWeb = CInt(cbWebMag.SelectedValue)
                def.gConfig.idMagRefPV = CInt(cbRefMagPV.SelectedValue)
                def.gConfig.idArtSpeciaux = tbIdsArtTransport.Text
                ' Only the Splio headers are written back. The Syvoza field lists are read-only
                ' here and are never saved.
                def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Contacts).FileHeader = tbContactsSplio.Text
                def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Stores).FileHeader = tbStoresSplio.Text
                def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Products).FileHeader = tbProductsSplio.Text
                def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.Orders).FileHeader = tbOrdersSplio.Text
                def.gConfig.headers.First(Function(x) x.OutputType = def.OutputFileType.OrderItems).FileHeader = tbOrderItemsSplio.Text
                ' Runs only after every field above is updated in memory, so the saved file holds
                ' the whole set of edits at once.
                ConfigurationManager.WriteConfig()
                ' btOK has no DialogResult of its own: the dialog closes as accepted only here, so it
                ' stays open after an input error (Mono closes a modal dialog as soon as a button
                ' sets one, before the button's Click handler runs).
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    Private Sub btSplioFTPTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSplioFTPTest.Click
        ' Passed to Upload and shown as the message detail when the upload returns False.
        Dim errorFTP As String = ""
        ' The port is checked as btOK_Click checks it, before anything is stored or sent.
        If Not Syvoza.slTools.cTools.IsInteger(txtSplioFTPPort.Text) Then
            Syvoza.slTools.SyvozaMessage.Show("Le numéro de port saisi est invalide", "Erreur de saisie")
            Exit Sub
        End If
        ' Only the connection fields are copied and saved here. Other edits stay in the controls
        ' until OK, but these five values remain in def.gConfig and on disk even if the dialog is
        ' then cancelled.
        def.gConfig.SplioFTPServer = txtSplioFTPServer.Text
        def.gConfig.SplioFTPPort = CInt(txtSplioFTPPort.Text)
        def.gConfig.SplioFTPUser = txtSplioFTPUser.Text
        def.gConfig.SplioFTPPassword = txtSplioFTPPass.Text
        def.gConfig.SplioFTPUploadDirectory = txtSplioFTPUploadDirectory.Text.Replace("\", "/")
        ConfigurationManager.WriteConfig()
        ' The test file sits in the application's startup folder and is rewritten with the same
        ' text on each test.
        Dim tmpFile As String = IO.Path.Combine(Application.StartupPath, "test.csv")
        IO.File.WriteAllText(tmpFile, "test syvoza")
        If SplioFTP.Upload(tmpFile, def.gConfig.SplioFTPUploadDirectory, errorFTP) Then
            Syvoza.slTools.SyvozaMessage.Show("Configuration vérifiée", "FTP")
        Else
            Syvoza.slTools.SyvozaMessage.Show("Erreur d'envoi de fichier", errorFTP, "FTP")
        End If
    End Sub


    Private Sub lstCrit_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs)

    End Sub
    Private Sub CheckedItemsToString()
    End Sub

    Private Sub btNormalise_Click(sender As Object, e As EventArgs) Handles btNormalise.Click
        Dim nbmodifies As Integer = 0
        ' Start takes the stored LastPhoneNormalization value and the counter; a Nothing result
        ' means success and the count is reported, otherwise the returned text is shown as the
        ' error.
        Dim erreur = NormalizeMobile10.Start(def.gConfig.LastPhoneNormalization, nbmodifies)
        If erreur Is Nothing Then
            Syvoza.slTools.SyvozaMessage.Show("Normalisation ok", String.Format("{0} modifies", nbmodifies), "resultat")
        Else
            Syvoza.slTools.SyvozaMessage.Show("Nomalisation echec", erreur, "resultat")
        End If
    End Sub
End Class
