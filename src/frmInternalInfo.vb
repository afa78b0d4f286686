Friend Class frmInternalInfo

    Friend Sub New(ByVal MyConverter As Converter)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.TopLevel = True


        ' These fields are filled once here and are not refreshed later.
        Me.txtApplicationPath.Text = My.Application.Info.DirectoryPath
        Me.txtDataBaseVersion.Text = MyConverter.DataBaseVersion
        Me.txtDataBasePath.Text = MyConverter.DataBasePath

    End Sub

End Class
