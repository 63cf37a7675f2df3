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

    ''' <summary>
    ''' The form's state, as FormManagement runs it: browsing (0, under the many names the forms
    ''' test), editing the current record (1) and adding a new one (Insert, 2).
    ''' </summary>
    Public Enum FormManagementStatus
        None = 0
        Browse = 0
        BrowseMode = 0
        View = 0
        Consulting = 0
        DefaultMode = 0
        FindStatus = 0
        Show = 0
        Add = 0
        AddMode = 0
        Modify = 0
        Edit = 1
        EditMode = 1
        EditOrDelete = 1
        BeforeEdit = 1
        Insert = 2
    End Enum

    ''' <summary>What the form does with its record: not editing (0) or adding/editing (1).</summary>
    Public Enum FormActionStatus
        Browse = 0
        Delete = 0
        View = 0
        Update = 1
        EditRecord = 1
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
