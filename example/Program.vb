Imports SplioExport
Imports extSOLLENEXSplio

''' <summary>
''' Does what the host program does before it shows the module's options dialog.
''' </summary>
Module Program
    Sub Main()
        Application.EnableVisualStyles()
        def.gCxString = System.Configuration.ConfigurationManager.ConnectionStrings("Syvoza").ConnectionString
        ConfigurationManager.ReadConfig()
        Using dialog As New frmOptions()
            dialog.ShowDialog()
        End Using
    End Sub
End Module
