Imports System.Windows.Forms
Imports SD
Imports BLDBFieldsValues
Imports BLOnlineJobs
Imports BLJobHistory
Imports BLSecurity
Imports BLValidations
Imports DBDataAccess
Imports BLCommunicate
Imports BLNotificationTrxDBF
Imports BLNotificationTrxDBFDB
Imports BLNewsEvents

Public Class AppRunForm

    'The ParentForm is the FrmMain as MDI 
    Dim ParentForm As Form
    ''' <summary>
    ''' Stores the MDI container; each screen opened here is made its child, and the navigator
    ''' methods act on its active child.
    ''' </summary>
    Public Sub New(ByVal _ParentForm As Form)

        Me.ParentForm = _ParentForm
    End Sub
    ''' <summary>
    ''' Returns the stored parent form as IFrmMain through an implicit conversion, which fails at
    ''' run time if that form does not implement the interface.
    ''' </summary>
    Public ReadOnly Property GetFrmMain As IFrmMain
        Get
            Return ParentForm
        End Get
    End Property

#Region " Screens "

    ''' <summary>
    ''' Creates a new configuration form on every call.
    ''' </summary>
    Public Sub BarButtonConfiguration()

        Dim oFrmConfig As frmEditConfig
        oFrmConfig = New frmEditConfig

        ' Settings are assigned before MdiParent and ShowScreen, so the form already holds them
        ' when it is displayed.
        oFrmConfig.AppMainSettings = AppSettings.GetSettings

        oFrmConfig.MdiParent = ParentForm

        'show the form
        oFrmConfig.ShowScreen()

    End Sub

    ''' <summary>
    ''' Works through the form's type name, which in Visual Basic refers to its default instance, so
    ''' repeated calls show and bring forward the same window rather than opening copies.
    ''' </summary>
    Public Sub MnuGeneralParameters()

        frmGeneralParameters.MdiParent = ParentForm
        frmGeneralParameters.Show()
        frmGeneralParameters.Focus()
    End Sub
    Public Sub MnuCompanyParameters()

        frmCompanyParameters.MdiParent = ParentForm
        frmCompanyParameters.Show()
        frmCompanyParameters.Focus()
    End Sub

    Public Sub MnuAboutUs()

        frmAboutUs.MdiParent = ParentForm

        ''Show the form
        frmAboutUs.Show()
        frmAboutUs.Focus()
    End Sub
    Public Sub MnuNotificationsHistory()

        frmNotificationsHistory.MdiParent = ParentForm
        frmNotificationsHistory.Show()
        frmNotificationsHistory.Focus()

    End Sub
    Public Sub MnuSalesmanLocation()

        frmrptSalesmanLocation.MdiParent = ParentForm
        frmrptSalesmanLocation.Show()
        frmrptSalesmanLocation.Focus()

    End Sub
    ''' <summary>
    ''' Keeps one security window per user type: if an open child already shows this UserTypeSec, it
    ''' is focused and the method returns; otherwise a new window for that type is created.
    ''' </summary>
    Public Sub MnuMenuSecurity(ByVal UserTypeSec As BLLoginNames.UserType)

        Dim FrmMenu As frmMenuSecurity

        ' The search runs over frmMain's children rather than ParentForm's, so it finds existing
        ' windows only when those two refer to the same form.
        For Each ChildForm As Form In frmMain.MdiChildren
            ' The reflection check on a UserTypeSec property narrows the candidates, and TryCast
            ' then returns Nothing for any other form type, which skips it.
            If Not IsNothing(ChildForm.GetType.GetProperty("UserTypeSec")) Then
                If Not IsNothing(TryCast(ChildForm, frmMenuSecurity)) AndAlso _
                    TryCast(ChildForm, frmMenuSecurity).UserTypeSec = UserTypeSec Then
                    ChildForm.Focus()
                    Return
                End If
            End If
        Next

        FrmMenu = New frmMenuSecurity
        FrmMenu.UserTypeSec = UserTypeSec

        FrmMenu.MdiParent = ParentForm

        ''''Show the form
        FrmMenu.Show()
        FrmMenu.Focus()
    End Sub

    Public Sub MnuSyncMobileApps()

        ' ModuleName, MainSettings and an empty SubmoduleFilter are all set before Show, so the
        ' window has them by the time it appears.
        frmSyncMobileApps.MdiParent = ParentForm

        frmSyncMobileApps.ModuleName = MainSettings.MySettings.SubModuleName

        frmSyncMobileApps.MainSettings = MainSettings.MySettings

        frmSyncMobileApps.SubmoduleFilter = ""

        frmSyncMobileApps.Show()
        frmSyncMobileApps.Focus()
    End Sub

    Public Sub MnuUploadImages()

        ' Opens a new report window on every call, so repeated calls stack copies, each parented
        ' to the same MDI container.
        Dim FrmUploadedImages As New frmRptUploadedImages
        With FrmUploadedImages
            .MdiParent = ParentForm
            .Text = "Uploaded Images"
            .Name = "bbiUploadedImages"

            .TrxType = 1  ' - 1 - UploadedImages / 2-DeletedImages

            .ModuleId = 1
            .Tag = 7

            .Show()
            .Focus()

        End With


    End Sub

    Public Sub MnuReportLayoutByCompany()

        frmReportLayoutByCompany.MdiParent = ParentForm

        frmReportLayoutByCompany.Show()
        frmReportLayoutByCompany.Focus()

    End Sub
    ''' <summary>
    ''' Reuses any open news window whose NewsServices matches pNewsServices. A NewsEventsId of -1
    ''' leaves that window's current item as it is, while any other value is assigned before the
    ''' refresh.
    ''' </summary>
    Public Sub OpenNewsServices(ByVal pNewsServices As BLNewsEvents.ScreenType, ByVal NewsEventsId As Double)

        'check the origin screen scope
        Dim FormIsOpen As Boolean

        If System.Windows.Forms.Application.OpenForms.OfType(Of frmNewsEvents).Any Then

            For Each oFrm As frmNewsEvents In System.Windows.Forms.Application.OpenForms.OfType(Of frmNewsEvents)()
                If oFrm.NewsServices = pNewsServices Then
                    FormIsOpen = True

                    ' A matching window that is not in Show status is left untouched, yet
                    ' FormIsOpen is already True, so no new window is opened in that case either.
                    If oFrm.FormManagement.FormStatus = FormManagementStatus.Show Then

                        If NewsEventsId <> -1 Then
                            oFrm.NewsEventsID = NewsEventsId
                        End If

                        ' The refresh runs even when NewsEventsId is -1, so the window is redrawn
                        ' with the item it already had.
                        oFrm.FormManagement.RefreshForm(FormManagementStatus.Show)

                        oFrm.Focus()

                    End If

                End If
            Next
        End If
        ' A new window is created only when no open window matched the screen type, and it is
        ' configured before Show.
        If Not FormIsOpen Then
            Dim oFrm As New frmNewsEvents

            With oFrm

                .NewsServices = pNewsServices

                If NewsEventsId <> -1 Then
                    .NewsEventsID = NewsEventsId
                End If

                .MdiParent = ParentForm
                .Show()

            End With

        End If

    End Sub
    ''' <summary>
    ''' Always opens a new list window, without checking for one already showing the same screen
    ''' type.
    ''' </summary>
    Public Sub OpenNewsServicesList(ByVal intNewsServices As BLNewsEvents.ScreenType)

        Dim FrmNews As New frmNewsEventsList
        FrmNews.NewsServices = intNewsServices
        FrmNews.MdiParent = ParentForm
        FrmNews.Show()

    End Sub

#End Region

#Region " Navigator Bar "

    ''' <summary>
    ''' Forwards Add to the active MDI child's form manager. TypeOf returns False for Nothing, so
    ''' when there is no active child, or when the child lacks IFormManagement, the call does
    ''' nothing; the six methods below do the same for Edit, Delete, Browse, Find, Save and Cancel.
    ''' </summary>
    Public Sub BarSubItemEditAddMenu()

        Dim ChildForm As Form
        ChildForm = ParentForm.ActiveMdiChild

        If TypeOf ChildForm Is IFormManagement Then
            DirectCast(ChildForm, IFormManagement).FormManagement.PerformNavigatorAction(SDNavigatorBar.NavigationType.Add)
        End If

    End Sub

    Public Sub BarSubItemEditEditMenu()

        Dim ChildForm As Form
        ChildForm = ParentForm.ActiveMdiChild

        If TypeOf ChildForm Is IFormManagement Then
            DirectCast(ChildForm, IFormManagement).FormManagement.PerformNavigatorAction(SDNavigatorBar.NavigationType.Edit)
        End If

    End Sub

    Public Sub BarSubItemEditDeleteMenu()

        Dim ChildForm As Form
        ChildForm = ParentForm.ActiveMdiChild

        If TypeOf ChildForm Is IFormManagement Then
            DirectCast(ChildForm, IFormManagement).FormManagement.PerformNavigatorAction(SDNavigatorBar.NavigationType.Delete)
        End If

    End Sub

    Public Sub BarSubItemEditBrowseMenu()

        Dim ChildForm As Form
        ChildForm = ParentForm.ActiveMdiChild

        If TypeOf ChildForm Is IFormManagement Then
            DirectCast(ChildForm, IFormManagement).FormManagement.PerformNavigatorAction(SDNavigatorBar.NavigationType.Browse)
        End If

    End Sub
    Public Sub BarSubItemEditFindMenu()

        Dim ChildForm As Form
        ChildForm = ParentForm.ActiveMdiChild

        If TypeOf ChildForm Is IFormManagement Then
            DirectCast(ChildForm, IFormManagement).FormManagement.PerformNavigatorAction(SDNavigatorBar.NavigationType.Find)
        End If

    End Sub
    Public Sub BarSubItemEditSaveMenu()

        Dim ChildForm As Form
        ChildForm = ParentForm.ActiveMdiChild

        If TypeOf ChildForm Is IFormManagement Then
            DirectCast(ChildForm, IFormManagement).FormManagement.PerformNavigatorAction(SDNavigatorBar.NavigationType.Save)
        End If

    End Sub
    Public Sub BarSubItemEditCancelMenu()

        Dim ChildForm As Form
        ChildForm = ParentForm.ActiveMdiChild

        If TypeOf ChildForm Is IFormManagement Then
            DirectCast(ChildForm, IFormManagement).FormManagement.PerformNavigatorAction(SDNavigatorBar.NavigationType.Cancel)
        End If

    End Sub

#End Region


    Public Sub MnuPosSoSecurity()

        frmPosSoSecurity.MdiParent = ParentForm
        frmPosSoSecurity.Show()
        frmPosSoSecurity.Focus()


    End Sub

    Public Sub MnuRptShelfCount()

        frmRptShelfStockTrx.MdiParent = ParentForm
        frmRptShelfStockTrx.Show()
        frmRptShelfStockTrx.Focus()

    End Sub

    Public Sub MnuStockCountItemsTemplate()

        frmStockCountItemsTemplate.MdiParent = ParentForm
        frmStockCountItemsTemplate.Show()
        frmStockCountItemsTemplate.Focus()

    End Sub


    ''' <summary>
    ''' After the window is shown and focused, focus moves on to its txtCompany control, so input
    ''' starts there.
    ''' </summary>
    Public Sub mnuDiagnostic()

        frmDiagnostic.MdiParent = ParentForm
        frmDiagnostic.Show()
        frmDiagnostic.Focus()
        frmDiagnostic.txtCompany.Focus()

    End Sub
    Public Sub MnuMenuShortcutsTemplate()

        frmMenuShortcuts.MdiParent = ParentForm
        frmMenuShortcuts.Show()
        frmMenuShortcuts.Focus()

    End Sub

    Public Sub MnuGrpOfUsersParams()

        frmGrpOfUsersParams.MdiParent = ParentForm
        frmGrpOfUsersParams.Show()
        frmGrpOfUsersParams.Focus()

    End Sub

    Public Sub MnuLoginHistory()


        frmLoginHistory.MdiParent = ParentForm
        frmLoginHistory.Show()
        frmLoginHistory.Focus()

    End Sub



End Class
