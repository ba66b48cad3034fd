Imports System.IO
Imports MySqlConnector
Imports SplioExport
Imports extSOLLENEXSplio
Imports Syvoza.slTools

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The options dialog's jobs, run as the host runs them: def.gCxString set, the configuration read,
''' the dialog shown modal. The servers are those that scripts/servers starts.
''' </summary>
Public Class frmOptionsTests
    ''' <summary>
    ''' Every fixture row and check goes straight to this test database: Execute and ReadMobiles
    ''' bypass the dialog, and def.gCxString is pointed at it too.
    ''' </summary>
    Private Const Database As String = "Server=127.0.0.1;Port=3307;Database=syvoza;User ID=splio;Password=splio"
    ''' <summary>
    ''' Local folder that the tests read as the FTP server's /in/ directory, so an upload's content
    ''' can be checked on disk.
    ''' </summary>
    Private Const FtpUploadFolder As String = "/tmp/extSOLLENEXSplio-servers/ftp/in"

    ''' <summary>
    ''' xUnit runs this constructor before each test. Each test changes shared statics (def globals,
    ''' the config file, SyvozaMessage), which is why parallel runs are disabled for the assembly.
    ''' </summary>
    Public Sub New()
        ' An exception in a dialog handler then escapes ShowDialog and fails the test, instead of
        ' opening the thread-exception window and blocking.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
        ' A real message box is modal and would stall the message loop. Clearing LastText means
        ' each assertion sees only this test's message.
        SyvozaMessage.ShowBox = False
        SyvozaMessage.LastText = Nothing
        ' Three rows have type 2 (ids 1, 3, 4) and one has type 1 (id 2). The store lists are
        ' expected to hold only the type-2 rows.
        Execute("DELETE FROM FournMag")
        Execute("INSERT INTO FournMag (id, type, raison_sociale) VALUES (1, 2, @p0), (2, 1, @p1), (3, 2, @p2), (4, 2, @p3)",
                "Zeta Web", "Fournisseur A", "Alpha Boutique", "Mag Centre")
        ' The reference configuration overwrites whatever an earlier test saved, so each test
        ' starts from the same values.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TestConfig.xml"), ConfigurationManager.ConfigFile, True)
        ' Same order as the host: connection string first, then the configuration, then the
        ' dialog.
        def.gCxString = Database
        ConfigurationManager.ReadConfig()
    End Sub

    ''' <summary>
    ''' Expected values come from TestConfig.xml and the rows inserted in the constructor.
    ''' </summary>
    <Fact>
    Public Sub Load_FillsBothStoreListsApartAndShowsTheConfiguration()
        Dim webStores As String() = Nothing, refStores As String() = Nothing
        Dim webSelected As Object = Nothing, refSelected As Object = Nothing, refAfterWebPick As Object = Nothing
        Dim fields As String() = Nothing
        Dim checks As Boolean() = Nothing
        RunDialog(Sub(dialog)
                      webStores = ItemTexts(dialog.cbWebMag)
                      refStores = ItemTexts(dialog.cbRefMagPV)
                      webSelected = dialog.cbWebMag.SelectedValue
                      refSelected = dialog.cbRefMagPV.SelectedValue
                      ' Index 0 is Alpha Boutique (id 3). Reading the other list afterwards checks
                      ' that the two combos do not share one currency position. With a shared
                      ' position, the reference store would move to 3 as well.
                      dialog.cbWebMag.SelectedIndex = 0
                      refAfterWebPick = dialog.cbRefMagPV.SelectedValue
                      fields = {dialog.tbGenerationDays.Text, dialog.tbIdsArtTransport.Text, dialog.txtSplioFTPServer.Text,
                                dialog.txtSplioFTPPort.Text, dialog.txtSplioFTPUser.Text, dialog.txtSplioFTPPass.Text,
                                dialog.txtSplioFTPUploadDirectory.Text, dialog.txtSplioFTPOptOutDir.Text, dialog.tbNotificationMail.Text,
                                dialog.tbContactsSyvoza.Text, dialog.tbContactsSplio.Text, dialog.tbStoresSyvoza.Text, dialog.tbStoresSplio.Text,
                                dialog.tbProductsSyvoza.Text, dialog.tbProductsSplio.Text, dialog.tbOrdersSyvoza.Text, dialog.tbOrdersSplio.Text,
                                dialog.tbOrderItemsSyvoza.Text, dialog.tbOrderItemsSplio.Text, dialog.lblLastNorm.Text, dialog.lblModuleVersion.Text}
                      checks = {dialog.chkAllFidel.Checked, dialog.chkTransferFTP.Checked, dialog.chkSplioCompress.Checked}
                      ' The act has to close the dialog, or ShowDialog never returns and the test
                      ' hangs.
                      dialog.btCancel.PerformClick()
                  End Sub)
        ' The names are sorted, and the supplier row does not appear.
        Assert.Equal({"Alpha Boutique", "Mag Centre", "Zeta Web"}, webStores)
        Assert.Equal({"Alpha Boutique", "Mag Centre", "Zeta Web"}, refStores)
        Assert.Equal(4, webSelected)
        Assert.Equal(1, refSelected)
        Assert.Equal(1, refAfterWebPick)
        Assert.Equal({"3", "PORT;PORT2", "127.0.0.1", "2121", "splio", "old", "/up/", "/optout/", "export@magasin.fr",
                      "c.syv", "c.splio", "s.syv", "s.splio", "p.syv", "p.splio", "o.syv", "o.splio", "oi.syv", "oi.splio",
                      New Date(2026, 1, 2, 3, 4, 5).ToString(), My.Application.Info.Version.ToString()}, fields)
        Assert.Equal({False, False, True}, checks)
    End Sub

    <Fact>
    Public Sub OK_SavesTheEditedFieldsButNotTheSyvozaFields()
        ' Id 2 is the supplier, so it is absent from the reference list. Nothing can be selected,
        ' and 0 is expected to be saved for it.
        def.gConfig.idMagRefPV = 2
        Dim result = RunDialog(Sub(dialog)
                                   dialog.tbGenerationDays.Text = "7"
                                   dialog.chkAllFidel.Checked = True
                                   dialog.cbWebMag.SelectedIndex = 0
                                   dialog.tbIdsArtTransport.Text = "TRANSPORT"
                                   dialog.chkTransferFTP.Checked = True
                                   dialog.txtSplioFTPServer.Text = "localhost"
                                   dialog.txtSplioFTPPort.Text = "21"
                                   dialog.txtSplioFTPUser.Text = "user"
                                   dialog.txtSplioFTPPass.Text = "pass"
                                   ' Backslashes are expected to be saved as forward slashes
                                   ' ("/in/").
                                   dialog.txtSplioFTPUploadDirectory.Text = "\in\"
                                   dialog.txtSplioFTPOptOutDir.Text = "/out/"
                                   dialog.chkSplioCompress.Checked = False
                                   dialog.tbNotificationMail.Text = "splio@magasin.fr"
                                   dialog.tbContactsSplio.Text = "C"
                                   dialog.tbStoresSplio.Text = "S"
                                   dialog.tbProductsSplio.Text = "P"
                                   dialog.tbOrdersSplio.Text = "O"
                                   dialog.tbOrderItemsSplio.Text = "OI"
                                   ' This edit must not reach the file: the saved headers keep
                                   ' "c.syv", while the Splio headers take the new values, in
                                   ' OutputFileType order.
                                   dialog.tbContactsSyvoza.Text = "edited"
                                   dialog.btOK.PerformClick()
                               End Sub)
        Assert.Equal(DialogResult.OK, result)
        ConfigurationManager.ReadConfig()
        Dim saved = def.gConfig
        ' Values are compared as strings so that the fields of mixed types fit in one array
        ' assertion.
        Assert.Equal({"7", "True", "3", "0", "TRANSPORT", "True", "localhost", "21", "user", "pass", "/in/", "/out/", "False", "splio@magasin.fr"},
                     {CStr(saved.DaysToGenerate), CStr(saved.GenerateAllFidel), CStr(saved.idMagWeb), CStr(saved.idMagRefPV), saved.idArtSpeciaux,
                      CStr(saved.FTPDoTransfer), saved.SplioFTPServer, CStr(saved.SplioFTPPort), saved.SplioFTPUser, saved.SplioFTPPassword,
                      saved.SplioFTPUploadDirectory, saved.SplioFTPOptOutDir, CStr(saved.CompressFile), saved.notificationMail})
        Assert.Equal({"c.syv C", "s.syv S", "p.syv P", "o.syv O", "oi.syv OI"}, saved.headers.Select(Function(h) h.SyvozaFields & " " & h.FileHeader).ToArray())
    End Sub

    ''' <summary>
    ''' Validation is one error per click: the port is checked before the day count. The dialog
    ''' stays open with DialogResult None until Cancel.
    ''' </summary>
    <Fact>
    Public Sub OK_WithABadPortThenABadDayCount_ShowsTheErrorKeepsTheDialogOpenAndSavesNothing()
        Dim before = File.ReadAllText(ConfigurationManager.ConfigFile)
        Dim seen As New List(Of String)
        Dim closed = False
        RunDialog(Sub(dialog)
                      ' Records whether the form actually closed, which DialogResult alone would
                      ' not show.
                      AddHandler dialog.FormClosed, Sub() closed = True
                      dialog.txtSplioFTPPort.Text = "21a"
                      ' "1.5" is not an integer, so it fails only after the port has been fixed.
                      dialog.tbGenerationDays.Text = "1.5"
                      dialog.btOK.PerformClick()
                      seen.Add(SyvozaMessage.LastText & " " & dialog.DialogResult.ToString() & " closed " & closed.ToString())
                      dialog.txtSplioFTPPort.Text = "21"
                      dialog.btOK.PerformClick()
                      seen.Add(SyvozaMessage.LastText & " " & dialog.DialogResult.ToString() & " closed " & closed.ToString())
                      dialog.btCancel.PerformClick()
                  End Sub)
        Assert.Equal({"Le numéro de port saisi est invalide None closed False", "Le nombre de jours à générer doit être un entier None closed False"}, seen)
        ' The text is unchanged, so neither rejected click saved anything.
        Assert.Equal(before, File.ReadAllText(ConfigurationManager.ConfigFile))
    End Sub

    <Fact>
    Public Sub Cancel_ClosesTheDialogAndSavesNothing()
        Dim before = File.ReadAllText(ConfigurationManager.ConfigFile)
        Dim result = RunDialog(Sub(dialog)
                                   dialog.tbGenerationDays.Text = "9"
                                   dialog.btCancel.PerformClick()
                               End Sub)
        Assert.Equal(DialogResult.Cancel, result)
        Assert.Equal(before, File.ReadAllText(ConfigurationManager.ConfigFile))
    End Sub

    ''' <summary>
    ''' The FTP test saves the FTP fields even though the dialog is then cancelled, and it uploads
    ''' test.csv containing "test syvoza".
    ''' </summary>
    <Fact>
    Public Sub TestFTP_SavesTheFTPFieldsAndUploadsTestCsv()
        Dim uploaded = Path.Combine(FtpUploadFolder, "test.csv")
        ' File.Delete does not throw when the file is absent. Removing it means the assertion sees
        ' this run's upload.
        File.Delete(uploaded)
        RunDialog(Sub(dialog)
                      ' "splio" is the test FTP server's password. The configuration's stored one
                      ' ("old") is rejected.
                      dialog.txtSplioFTPPass.Text = "splio"
                      dialog.txtSplioFTPUploadDirectory.Text = "\in\"
                      dialog.btSplioFTPTest.PerformClick()
                      dialog.btCancel.PerformClick()
                  End Sub)
        Assert.Equal("Configuration vérifiée", SyvozaMessage.LastText)
        Assert.Equal("test syvoza", File.ReadAllText(uploaded))
        ConfigurationManager.ReadConfig()
        Assert.Equal({"splio", "/in/"}, {def.gConfig.SplioFTPPassword, def.gConfig.SplioFTPUploadDirectory})
    End Sub

    ''' <summary>
    ''' The blank port must be rejected before anything is saved. Once the port is fixed, the stored
    ''' password still fails the login.
    ''' </summary>
    <Fact>
    Public Sub TestFTP_WithABadPortThenAWrongPassword_ShowsEachError()
        Dim uploaded = Path.Combine(FtpUploadFolder, "test.csv")
        File.Delete(uploaded)
        Dim before = File.ReadAllText(ConfigurationManager.ConfigFile)
        Dim badPort = ""
        RunDialog(Sub(dialog)
                      dialog.txtSplioFTPUploadDirectory.Text = "/in/"
                      dialog.txtSplioFTPPort.Text = ""
                      dialog.btSplioFTPTest.PerformClick()
                      badPort = SyvozaMessage.LastText & " saved " & (File.ReadAllText(ConfigurationManager.ConfigFile) <> before).ToString()
                      dialog.txtSplioFTPPort.Text = "2121"
                      dialog.btSplioFTPTest.PerformClick()
                      dialog.btCancel.PerformClick()
                  End Sub)
        Assert.Equal("Le numéro de port saisi est invalide saved False", badPort)
        ' The three-argument SyvozaMessage.Show joins the title and text with a newline. The text
        ' carries the server's 530 login refusal.
        Assert.StartsWith("Erreur d'envoi de fichier" & Environment.NewLine, SyvozaMessage.LastText)
        Assert.Contains("530", SyvozaMessage.LastText)
        Assert.False(File.Exists(uploaded))
    End Sub

    ''' <summary>
    ''' Traced through Normalize: row 1 is already valid; row 2 loses its separators; "+33711223344"
    ''' and "0033612345678" get 0 for the prefix; "33612345678" is 33 followed by 9 digits, giving
    ''' 0612345678. "12 34" becomes "1234", which is not 10 digits, so it is kept as it was. The
    ''' NULL row is not queried. That makes 4 changes.
    ''' </summary>
    <Fact>
    Public Sub Normalise_RewritesTheMobileNumbersThatNeedIt()
        Execute("DELETE FROM Client")
        Execute("INSERT INTO Client (id, tel_portable) VALUES (1, @p0), (2, @p1), (3, @p2), (4, @p3), (5, @p4), (6, @p5), (7, NULL)",
                "0612345678", "06 12.34-56 78", "+33 7 11 22 33 44", "0033612345678", "33612345678", "12 34")
        Dim before = def.gConfig.LastPhoneNormalization
        RunDialog(Sub(dialog)
                      dialog.btNormalise.PerformClick()
                      dialog.btCancel.PerformClick()
                  End Sub)
        Assert.Equal("Normalisation ok" & Environment.NewLine & "4 modifies", SyvozaMessage.LastText)
        Assert.Equal({"0612345678", "0612345678", "0711223344", "0612345678", "0612345678", "12 34", Nothing}, ReadMobiles())
        ' The run time is copied into def.gConfig through Start's ByRef argument.
        Assert.True(def.gConfig.LastPhoneNormalization > before)
    End Sub

    <Fact>
    Public Sub Normalise_WhenTheDatabaseCannotBeReached_ShowsTheFailure()
        Dim before = def.gConfig.LastPhoneNormalization
        RunDialog(Sub(dialog)
                      ' Set inside the act, after Load has read the stores with the working
                      ' connection. Port 1 refuses the connection, so only the normalisation
                      ' fails. The next test's constructor restores the string.
                      def.gCxString = "Server=127.0.0.1;Port=1;Database=syvoza;User ID=splio;Password=splio"
                      dialog.btNormalise.PerformClick()
                      dialog.btCancel.PerformClick()
                  End Sub)
        Assert.StartsWith("Nomalisation echec" & Environment.NewLine, SyvozaMessage.LastText)
        ' Start assigns lastNormalization only after SubmitChanges succeeds, so a failure leaves
        ' it as it was.
        Assert.Equal(before, def.gConfig.LastPhoneNormalization)
    End Sub

    ''' <summary>
    ''' Shows the dialog as the host does, runs act in its message loop as a user's clicks would run,
    ''' and returns what ShowDialog returned.
    ''' </summary>
    Private Shared Function RunDialog(ByVal act As Action(Of frmOptions)) As DialogResult
        Using dialog As New frmOptions()
            ' BeginInvoke queues act until after Shown, so it runs inside ShowDialog's modal loop
            ' on the UI thread, as clicks would.
            AddHandler dialog.Shown, Sub() dialog.BeginInvoke(act, dialog)
            Return dialog.ShowDialog()
        End Using
    End Function

    Private Shared Function ItemTexts(ByVal combo As ComboBox) As String()
        ' Items are expected to be ListItem; any other item type makes Cast throw.
        Return combo.Items.Cast(Of ListItem)().Select(Function(item) item.Value).ToArray()
    End Function

    Private Shared Function ReadMobiles() As String()
        Dim mobiles As New List(Of String)
        ' ORDER BY id lines the results up with the ids inserted in the test, so the array
        ' compares position by position.
        Using connection As New MySqlConnection(Database), command As New MySqlCommand("SELECT tel_portable FROM Client ORDER BY id", connection)
            connection.Open()
            Using reader = command.ExecuteReader()
                While reader.Read()
                    ' NULL is read as Nothing, matching the Nothing expected for row 7.
                    mobiles.Add(If(reader.IsDBNull(0), Nothing, reader.GetString(0)))
                End While
            End Using
        End Using
        Return mobiles.ToArray()
    End Function

    Private Shared Sub Execute(ByVal sql As String, ParamArray values() As Object)
        Using connection As New MySqlConnection(Database), command As New MySqlCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub
End Class
