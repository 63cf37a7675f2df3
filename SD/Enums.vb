Namespace SD

    ''' <summary>
    ''' Where a Fill(State, TrxID) moves. The value is sent to the navigation procedures as
    ''' @intNavType; db/30-core-procs.sql lists the numbers they read.
    ''' </summary>
    Public Enum MoveCursorStatus
        None = 0
        First = 1
        Previous = 2
        [Next] = 3
        Last = 4
        Current = 5
        DefaultState = 6
        Search = 7
        Child = 8
        CommercialCode = 9
    End Enum

    Public Enum FormManagementStatus
        None = 0
        Add
        AddMode
        BeforeEdit
        Browse
        BrowseMode
        Consulting
        DefaultMode
        Edit
        EditMode
        EditOrDelete
        FindStatus
        Modify
        Show
        View
    End Enum

    Public Enum FormActionStatus
        None = 0
        Browse
        Delete
        EditRecord
        Update
        View
    End Enum

    Public Enum ActionFromChild
        ActivateChild = 0
        DeactivateChild
        CloseChild
    End Enum

    Public Enum TransactionType
        NoTransaction = 0
    End Enum

    Public Enum DateFromTillType
        None = 0
        ThisMonth
    End Enum

    Public Enum SDReportFilterType
        ChoiceSelection = 0
        CustomControl
        DateFromTill
    End Enum

    Public Enum SDReportFilterWidth
        normal = 0
        custom
    End Enum

    Public Enum SDReportFilterFormat
        SimpleDate = 0
    End Enum

End Namespace
