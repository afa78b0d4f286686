''' <summary>
''' Child form shown inside Main's panel. It edits the selected store's row of tabStoreProperties
''' through data binding. A field is committed as soon as it is left: the row's AcceptChanges makes
''' Store raise StorePropertiesChanged, and Main refreshes its store list.
''' </summary>
Friend Class frmStoreProperties

    Private WithEvents MyConverter As Converter
    Private WithEvents MyStore As Store
    Private MyStoreProperties As NorroDex.tabStorePropertiesRow
    Private IsSaving As Boolean = False
    Private FormIsClosing As Boolean = False

    Friend Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        Me.InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.TopLevel = False
        Me.Dock = DockStyle.Fill
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.CausesValidation = True
    End Sub

    Friend WriteOnly Property Converter As Converter
        Set(ByVal value As Converter)
            MyConverter = value
        End Set
    End Property

    ''' <summary>
    ''' A store change, also the one Main makes while it refreshes its store list, reloads the form.
    ''' </summary>
    Private Sub MyStore_SelectedStoreChanged(ByVal StorStoreNo As Integer) Handles MyStore.SelectedStoreChanged
        frmStoreProperties_Shown(Nothing, Nothing)
    End Sub

    Private Sub frmStoreProperties_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If (Not IsSaving) And (Not FormIsClosing) Then
            MyStore = MyConverter.Store
            Me.Text = "Store - Einstellungen Store " & MyStore.StoreNo.ToString
            MyStoreProperties = MyStore.Properties

            'Nur Anzeige
            txtStoreNo.Text = MyStore.StoreNo.ToString
            txtPeriod.Text = MyStore.CurrentPeriodText
            txtFFWINVersion.Text = MyStoreProperties.FFWINVersion

            BindField(txtStoreName, "Text", "StoreName")
            BindField(txtStoreTelephone, "Text", "StoreTelephone")
            BindField(txtStoreCostCenter, "Text", "StoreCostCenter")
            BindField(txtStoreCostUnit, "Text", "StoreCostUnit")
            CheckAfterBinding(txtStoreCostCenter, AddressOf txtStoreCostCenter_Validating)
            CheckAfterBinding(txtStoreCostUnit, AddressOf txtStoreCostUnit_Validating)
            BindField(txtCostCenterCircleNo, "Text", "CostCenterCircleNo")
            BindField(chkGlobalCallAllowed, "Checked", "GlobalCallAllowed")
            BindField(chkWithOutCash, "Checked", "WithOutCash")
            BindField(chkWithoutWage, "Checked", "WithoutWage")

            ' Den Kostenstellenkreis gibt Store.GetCostCenter nur für SBS weiter.
            Dim IsSBS As Boolean = (MyConverter.AccountingSystem = "SBW-Rewe 32" Or MyConverter.WageSystem = "SBS-Windows-Lohn")
            lblCostCenterCircleNo.Visible = IsSBS
            txtCostCenterCircleNo.Visible = IsSBS
        End If
    End Sub

    Private Sub frmStoreProperties_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FormIsClosing = True
        CommitProperties()
    End Sub

    ''' <summary>
    ''' Closing validates on .NET only the focused control not yet validated: none once the focus has gone to Main's
    ''' lists or buttons, which validated the field left. Mono validates every field here, untouched ones too.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Not ContainsFocus OrElse MyBase.ValidateChildren()
    End Function

    ''' <summary>
    ''' Store.GetCostCenter reads the row, so the entry is written to it first. The check shows its
    ''' own message, and focus stays in the field until the entry passes.
    ''' </summary>
    Private Sub txtStoreCostCenter_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStoreCostCenter.Validating
        If Not IsSaving Then
            txtStoreCostCenter.DataBindings("Text").WriteValue()
            Try
                If Not MyStore.GetCostCenter(True).IsValid Then e.Cancel = True
            Catch ex As ApplicationException
                'Ohne unterstütztes Fibu- oder Lohnsystem gibt es keine Regel für die Kostenstelle.
            End Try
        End If
    End Sub

    Private Sub txtStoreCostUnit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStoreCostUnit.Validating
        If Not IsSaving Then
            txtStoreCostUnit.DataBindings("Text").WriteValue()
            If Not MyStore.GetCostUnit(True).IsValid Then e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' By Validated the binding has written the entry to the row. Mono writes a left field back
    ''' also when it is unchanged (an empty one as "" over DBNull), so only a changed value is
    ''' committed and refreshes Main's list.
    ''' </summary>
    Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStoreName.Validated, txtStoreTelephone.Validated, txtStoreCostCenter.Validated, txtStoreCostUnit.Validated, txtCostCenterCircleNo.Validated, chkGlobalCallAllowed.Validated, chkWithOutCash.Validated, chkWithoutWage.Validated
        If Not IsSaving Then
            Dim Column As String = CType(sender, System.Windows.Forms.Control).DataBindings(0).BindingMemberInfo.BindingField
            If MyStoreProperties(Column, DataRowVersion.Original).ToString <> MyStoreProperties(Column).ToString Then MyStoreProperties.AcceptChanges()
        End If
    End Sub

#Region "Functions"

    ''' <summary>
    ''' WinForms refuses a second binding to the same property, so the old binding goes first. Mono's
    ''' Clear leaves it attached to the control, so it is told to write nothing more to its store's row.
    ''' </summary>
    Private Sub BindField(ByVal Control As System.Windows.Forms.Control, ByVal PropertyName As String, ByVal DataMember As String)
        For Each OldBinding As Binding In Control.DataBindings : OldBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never : Next
        Control.DataBindings.Clear()
        Control.DataBindings.Add(PropertyName, MyStoreProperties, DataMember)
    End Sub

    ''' <summary>
    ''' The commit raises Store's RowChanged with Commit, which Main turns into a store list refresh.
    ''' </summary>
    Private Sub CommitProperties()
        If MyStoreProperties.RowState = DataRowState.Modified Then MyStoreProperties.AcceptChanges()
    End Sub

#End Region

    ''' <summary>
    ''' While IsSaving is set, SelectedStoreChanged and Shown do not rebind the controls.
    ''' </summary>
    Private Sub MyConverter_ConverterSaving() Handles MyConverter.ConverterSaving
        IsSaving = True
    End Sub
    Private Sub MyConverter_ConverterSaved() Handles MyConverter.ConverterSaved
        IsSaving = False
    End Sub
End Class
