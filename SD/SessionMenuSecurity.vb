Imports DevExpress.XtraBars
Imports SD.Util

Namespace SD

    ''' <summary>
    ''' Applies the user's menu rights (MainSettings.MenuSecurity, one row per menu control name) to a
    ''' menu bar: an item whose row has sec_viewing = 0 is hidden and disabled, a sub-menu whose items
    ''' are all hidden is hidden too. Items without a row keep full rights; items tagged "skip" and
    ''' everything under them are left alone.
    ''' </summary>
    Public Class SDMenuSecurity

#Region "Declarations"
        Private pSettings As MainSettings
        Private pMenu As Bar
        Private pRights As DataTable
#End Region

        Public Sub New(ByVal Settings As MainSettings, ByVal Menu As Bar)
            pSettings = Settings
            pMenu = Menu
        End Sub

#Region "Check"
        Public Sub CheckMenu()
            Try
                If pMenu Is Nothing Then Return
                pRights = TryCast(pSettings.MenuSecurity, DataTable)
                For Each vLink As BarItemLink In pMenu.ItemLinks
                    CheckItem(vLink.Item)
                Next
            Catch ex As Exception
                MyUtil.CatchException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Sets the item's state from its rights and returns whether it stays visible.
        ''' </summary>
        Private Function CheckItem(ByVal Item As BarItem) As Boolean
            If Item Is Nothing Then Return False
            If String.Equals(MyUtil.GetStringValue(Item.Tag), "skip", StringComparison.OrdinalIgnoreCase) Then
                Return Item.Visibility <> BarItemVisibility.Never
            End If

            Dim vAllowed As Boolean = IsAllowed(Item.Name)
            Dim vSubItem As BarSubItem = TryCast(Item, BarSubItem)
            If vSubItem IsNot Nothing AndAlso vSubItem.ItemLinks.Count > 0 Then
                Dim vAnyVisible As Boolean = False
                For Each vLink As BarItemLink In vSubItem.ItemLinks
                    If CheckItem(vLink.Item) Then vAnyVisible = True
                Next
                vAllowed = vAllowed AndAlso vAnyVisible
            End If

            Item.Visibility = If(vAllowed, BarItemVisibility.Always, BarItemVisibility.Never)
            Item.Enabled = vAllowed
            Return vAllowed
        End Function

        Private Function IsAllowed(ByVal ControlName As String) As Boolean
            If pRights Is Nothing OrElse MyUtil.IsStringEmpty(ControlName) Then Return True
            If Not pRights.Columns.Contains("mnu_controlname") Then Return True
            For Each dr As DataRow In pRights.Rows
                If String.Equals(MyUtil.GetStringValue(dr("mnu_controlname")), ControlName, StringComparison.OrdinalIgnoreCase) Then
                    Return MyUtil.GetDecimalValue(dr("sec_viewing")) <> 0
                End If
            Next
            Return True
        End Function
#End Region

    End Class

    ''' <summary>
    ''' The main window's status bar: company, user, database, version and login date as static
    ''' items (replacing what the bar showed before, so a new log-in shows its own values).
    ''' </summary>
    Public Class SDMainStatus

#Region "Declarations"
        Private pBar As Bar
        Private pCaptions As New List(Of String)
#End Region

        Public Sub New(ByVal StatusBar As Bar, ByVal CompanyName As String, ByVal UserName As String, ByVal Database As String, ByVal Version As String, ByVal LoginDate As Date)
            pBar = StatusBar
            pCaptions.Add("Company: " & CompanyName)
            pCaptions.Add("User: " & UserName)
            pCaptions.Add("Database: " & Database)
            pCaptions.Add(Version)
            pCaptions.Add("Login Date: " & LoginDate.ToShortDateString)
        End Sub

        Public Sub InitializeItems()
            Try
                If pBar Is Nothing Then Return
                pBar.ItemLinks.Clear()
                For i As Integer = 0 To pCaptions.Count - 1
                    Dim vItem As New BarStaticItem
                    vItem.Name = "SDMainStatusItem" & i
                    vItem.Caption = pCaptions(i)
                    If pBar.Manager IsNot Nothing Then pBar.Manager.Items.Add(vItem)
                    pBar.AddItem(vItem)
                Next
            Catch ex As Exception
                MyUtil.CatchException(ex)
            End Try
        End Sub

    End Class

End Namespace
