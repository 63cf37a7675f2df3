Partial Class frmRegistrationsProfiles
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "
    Friend WithEvents panHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents grdRegProfiles As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLRegProfilesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents RepositoryItemCheckEditActive As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEditBlocked As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBlocked As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblThirdParty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWarehouse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDeviceType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMobileNbr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWsUrl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWsUrl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUsername As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFirstName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboActive As System.Windows.Forms.ComboBox
    Friend WithEvents txtDeviceToken As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMobileNbr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboBlocked As System.Windows.Forms.ComboBox
    Friend WithEvents txtThirdParty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWarehouse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RepositoryItemButtonEditSendNot As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemLookUpEditThirdParty As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DtThirdParyTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DSInitialization As MobileAdmin.DSInitialization
    Friend WithEvents RepositoryItemTextEditPassword As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents deTillDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTillDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFromDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents deFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboThirdParty As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboDeviceType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dtDeviceTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BLRegProfilesGridView As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents colrg_id As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_firstname As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_lastname As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_username As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_password As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_WsName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_wsurl As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_email As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_mobilenbr As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_createddate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_active As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_devicetoken As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_devicetype As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCmpCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colfk_cmp_seq As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAccCmpSeq As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

#End Region
End Class
