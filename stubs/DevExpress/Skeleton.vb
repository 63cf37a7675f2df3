' Stand-in for the DevExpress WinForms types not yet written out in the other files of this
' folder (declarations only, filled in as the stand-in grows).
Namespace Global.DevExpress.Data.Filtering.Helpers
Public Class Dummy
End Class
End Namespace
Namespace Global.DevExpress.LookAndFeel
Public Class UserLookAndFeel
End Class
End Namespace
Namespace Global.DevExpress.RichEdit.Export.Rtf
Public Class Dummy
End Class
End Namespace
Namespace Global.DevExpress.Skins
Public Class SkinManager
End Class
Public Class SkinContainer
End Class
End Namespace
Namespace Global.DevExpress.UserSkins
Public Class OfficeSkins
End Class
End Namespace
Namespace Global.DevExpress.XtraCharts
Public Class ChartControl
    Inherits Control
End Class
Public Class Series
End Class
Public Class StackedLineSeriesLabel
End Class
Public Class StackedLineSeriesView
End Class
Public Class XYDiagram
End Class
End Namespace
Namespace Global.DevExpress.XtraEditors.DXErrorProvider
Public Class DXErrorProvider
    Inherits System.ComponentModel.Component
End Class
Public Class DXValidationProvider
    Inherits System.ComponentModel.Component
End Class
Public Enum ValidationMode
    [None]
    [Auto]
    [Manual]
End Enum
End Namespace
Namespace Global.DevExpress.XtraGrid.Views.Utils
Public Class Dummy
End Class
End Namespace
Namespace Global.DevExpress.XtraPivotGrid
Public Class CustomizationFormShowingEventArgs
    Inherits EventArgs
End Class
Public Enum PivotChartDataProvideMode
    [ProvideLastLevelData]
    [UseCustomValues]
End Enum
Public Class PivotGridControl
    Inherits Control
End Class
Public Class PivotGridField
End Class
Public Enum PivotArea
    [RowArea]
    [ColumnArea]
    [FilterArea]
    [DataArea]
End Enum
Public Enum PivotGroupInterval
    [Default]
    [DateYear]
    [DateQuarter]
    [DateMonth]
    [DateWeekOfMonth]
End Enum
Public Enum PivotTotalsVisibility
    [AutomaticTotals]
    [CustomTotals]
    [None]
End Enum
End Namespace
Namespace Global.DevExpress.XtraPivotGrid.Customization
Public Class Dummy
End Class
End Namespace
Namespace Global.DevExpress.XtraPrinting
Public Enum BorderSide
    [None]
    [Left]
    [Top]
    [Right]
    [Bottom]
    [All]
End Enum
Public Class CreateAreaEventArgs
    Inherits EventArgs
End Class
Public Class Link
    Inherits System.ComponentModel.Component
End Class
Public Enum PageInfo
    [None]
    [Number]
    [NumberOfTotal]
    [RomanLowNumber]
    [RomanHiNumber]
    [DateTime]
    [UserName]
End Enum
Public Class PrintableComponentLink
    Inherits DevExpress.XtraPrinting.Link
End Class
Public Class PrintingSystem
    Inherits System.ComponentModel.Component
End Class
Public Class TextBrick
End Class
End Namespace
Namespace Global.DevExpress.XtraPrintingLinks
Public Class CompositeLink
    Inherits DevExpress.XtraPrinting.Link
End Class
End Namespace
Namespace Global.DevExpress.XtraRichEdit
Public Class RichEditControl
    Inherits Control
End Class
Public Enum RichEditViewType
    [PrintLayout]
    [Draft]
    [Simple]
End Enum
End Namespace
Namespace Global.DevExpress.XtraRichEdit.API.Native
Public Class Dummy
End Class
End Namespace
Namespace Global.DevExpress.XtraTab
Public Enum ClosePageButtonShowMode
    [Default]
    [InActiveTabPageHeader]
    [InAllTabPageHeaders]
End Enum
<Flags>
Public Enum TabButtons
    [None]=0
    [Prev]=1
    [Next]=2
    [Close]=4
    [DropDown]=8
    [Default]=16
End Enum
Public Class XtraTabControl
    Inherits TabControl
End Class
Public Class XtraTabPage
    Inherits TabPage
End Class
End Namespace
Namespace Global.DevExpress.XtraTabbedMdi
Public Class XtraTabbedMdiManager
    Inherits System.ComponentModel.Component
End Class
End Namespace
Namespace Global.DevExpress.XtraTreeList
Public Class FocusedNodeChangedEventArgs
    Inherits EventArgs
End Class
Public Class TreeList
    Inherits Control
End Class
Public Class TreeListHitInfo
End Class
Public Class TreeListMenuEventArgs
    Inherits EventArgs
End Class
Public Class TreeListMenuItemClickEventArgs
    Inherits EventArgs
End Class
End Namespace
Namespace Global.DevExpress.XtraTreeList.Columns
Public Class TreeListColumn
End Class
End Namespace
Namespace Global.DevExpress.XtraTreeList.Nodes
Public Class TreeListNode
End Class
Public Class TreeListNodes
End Class
End Namespace
Namespace Global.DevExpress.XtraTreeList.StyleFormatConditions
Public Class StyleFormatCondition
End Class
End Namespace
Namespace Global.DevExpress.XtraTreeList.ViewInfo
Public Class ColumnInfo
End Class
End Namespace
Namespace Global.DevExpress.XtraWaitForm
Public Class ProgressPanel
    Inherits Control
End Class
Public Class WaitForm
    Inherits DevExpress.XtraEditors.XtraForm
End Class
End Namespace
