' Declares the shared enumerations the grid uses, with one small helper class that parses input
' masks. The enums cover border sides, scroll behaviour, region results, mouse and keyboard
' actions, internal edit state, permitted actions, column sizing and moving, sorting and span
' kinds. BorderSides and AllowAction are bit flags meant to be combined with Or and tested with
' And. The other enums are plain choice lists numbered from zero in declaration order unless a
' value is given. EditorMask.Parse reads a mask string and returns a ValueConstraint describing
' which kinds of characters may be entered.
#Region "Imports and File level options"
Option Explicit On
Option Strict On

Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data
Imports System.Runtime.InteropServices
Imports Infragistics.Win
Imports System.Security
Imports System.Security.Permissions
Imports System.Reflection

#End Region

Namespace Win
Namespace UltraWinGrid

#Region "BorderSides Enum"

    ''' <summary>
    ''' Each side owns one bit, so All equals 15. Left Or Top gives 5, and (value And Top) &lt;&gt;
    ''' 0 tests a single side.
    ''' </summary>
    <Flags()> _
    Public Enum BorderSides
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = Left Or Right Or Top Or Bottom
    End Enum

#End Region

#Region "ScrollStyle Enum"

    ''' <summary>
    ''' Members carry no explicit values, so each takes its position from 0, and inserting one
    ''' shifts the number of every member after it.
    ''' </summary>
    Public Enum ScrollStyle
        SmoothAtRowBoundary
        Immediate
        SmoothAtAnyTime
        ' Deferred scroll modes result in smooth scrolling, but with a pause after each scroll step
        ' which allows for multiple clicks.
        SmoothAtRowBoundaryDeferred
        SmoothAtAnyTimeDeferred
    End Enum

#End Region

#Region "RowColResult Enum, RowColRegionIntersectionType Enum, RowColRegionAdjacentEdgeType Enum, RowColRegion Class"

    Public Enum RowColResult
        Valid
        InvalidRowProperty
        InvalidColumnProperty
        InvalidBothProperties
        RowDoesNotExist
        ColumnDoesNotExist
        RowBelowExtendedAreaColumnDefault
        RowAboveExtendedAreaColumnDefault
        RowBelowExtendedAreaColumnSpecified
        RowAboveExtendedAreaColumnSpecified
        RowInExtendedAreaColumnOutside
        RowInExtendedAreaColumnInvalidHidden
    End Enum

    Public Enum RowColRegionIntersectionType
        None
        Overlap
        Adjacent
    End Enum

    Public Enum RowColRegionAdjacentEdgeType
        None
        Right
        Bottom
        Left
        Top
    End Enum

    ''' <summary>
    ''' Comparison result codes, with 0 for equal and -1 for not equal. They are Shared fields
    ''' rather than Const, so callers read them at run time instead of compiling the numbers in.
    ''' </summary>
    Public NotInheritable Class RowColRegion
        Public Shared NotEqual As Integer = -1
        Public Shared Equal As Integer = 0
    End Class

#End Region

#Region "GridAction Enum"

    Public Enum GridAction
        GridActionNone

        ' General Mouse actions
        Click
        DoubleClick
        MouseDown
        ' Column Scrolling arrows pushed
        ColScrolling
        ColSizingDoubleClick
        ColSizingStarted
        ColMovingStarted
        ColSwapping
        ColRegionScrollbarMoved
        RowScrolling
        RowSelectionDragStarted
        CancelRowEditing
        RowSizingDoubleClick
        RowSizingStarted
        RowSizingAreaDoubleClick
        AdjustRowResize
        RowMovingStarted
        RowRegionScrollBarMoved
        BorderResizeAreaDoubleClick

        ' Misc Editing Actions
        DoneEditing
        AddNewRowBegin
        AddNewRowEnd

        Refresh
        ExpansionIndicatorClick

        ' used for keyboard editing support
        Tab
        STab
        EritemKeySetDefault

        RowSelectionStarted

        AttemptingExitingDropDown
        AttemptingExitingDropDownList
    End Enum

#End Region

#Region "EditMode"

    '
    ' the edit modes are an internal enumeration telling us
    ' the various modes that we are in to internally track state
    '

    Friend Enum EditMode
        OK
        Cancel
        EnterEditMode
        RestoreOriginalValue
        ExitCellEditModeKeepValue
        ExitCellEditModeChangeRows
        ExitCellEditModeNoChangeRows
        SelectedLastRow
        SelectedNextCell
        SelectedPreviousCell
        NoChangeActiveCell
        TabLeft
        TabRight
        TabOut
    End Enum


#End Region

#Region "AllowAction Enum"

    ''' <summary>
    ''' Hexadecimal powers of two keep every permission on its own bit. For example, EnterEditMode
    ''' Or ActivateCell is &amp;H9, and NONE (0) means no action is allowed.
    ''' </summary>
    <Flags()> _
Public Enum AllowAction
        NONE = 0
        EnterEditMode = &H1
        ExitEditMode = &H2
        CancelUpdate = &H4
        ActivateCell = &H8
        DeactivateCell = &H10
        ExitEditModeKeepingValue = &H20
        ExitEditModeChangingRows = &H40
    End Enum

#End Region

#Region "AllowColSizing enum"

    Public Enum AllowColSizing

        Free
        AllRowsAutoSize
        SynchedRowsAutoSize
        Sync
        VisibleRows
        NotAllowed
    End Enum


#End Region

#Region "ColMoving Enums"

    Public Enum AllowColSwapping
        NotAllowed
        WithinBand
        WithinGroup


        WithinGroupsAndBetweenColumnChooserAndGroups
    End Enum

    Public Enum ColumnSwapMode
        UseNew
        UseOld
    End Enum

    Public Enum AllowColMoving
        Between
        WithinGroup
        NotAllowed
        WithinBand
        WithinGroupsAndBetweenColumnChooserAndGroups
    End Enum

#End Region

#Region "EditorMask"

    Friend NotInheritable Class EditorMask

        ''' <summary>
        ''' Each mask character is stored as its UTF-16 code so Select Case can compare it directly
        ''' with the Integer returned by AscW.
        ''' </summary>
        Private Shared intDigitAllowed As Integer = AscW("#"c)
        Private Shared intWhiteSpaceAllowed As Integer = AscW(" "c)
        Private Shared intOptionalPortionStart As Integer = AscW("["c)
        Private Shared intOptionalPortionEnd As Integer = AscW("]"c)
        Private Shared intAMPMDesignator As Integer = AscW("?"c)
        Private Shared intLetterLiteral As Integer = AscW("&"c)
        Private Shared intLowerCaseOnly As Integer = AscW("<"c)
        Private Shared intUpperCaseOnly As Integer = AscW(">"c)

        ''' <summary>
        ''' Makes one pass over the mask. '#' allows digits, a space allows white space, and '&lt;'
        ''' or '&gt;' allows letters and makes the constraint case-specific. '[', ']', '?' and
        ''' '&amp;' are matched but change nothing, and any other character is skipped. For
        ''' "##&lt;", the result allows digits and letters and is case-specific. A Nothing mask
        ''' makes For Each throw, and an empty mask returns the constraint without any of these
        ''' calls.
        ''' </summary>
        Friend Shared Function Parse(ByVal strMask As String, ByVal strInputMode As String, ByVal lCulture As Integer) As ValueConstraint
            Dim constraint As New ValueConstraint

            For Each c As Char In strMask
                Select Case AscW(c)
                    Case intDigitAllowed
                        constraint.SetAllowDigit()
                    Case intWhiteSpaceAllowed
                        constraint.SetAllowWhiteSpace()
                    Case intOptionalPortionStart, intOptionalPortionEnd
                    Case intAMPMDesignator
                    Case intLetterLiteral
                    Case intLowerCaseOnly
                        constraint.SetAllowLetter()
                        constraint.MakeCaseSpecific()
                    ' These are the same two calls as for '<', so the constraint records only that
                    ' case matters, not which case.
                    Case intUpperCaseOnly
                        constraint.SetAllowLetter()
                        constraint.MakeCaseSpecific()
                End Select
            Next c

            Return constraint
        End Function

    End Class

#End Region

#Region "Sort Types & enums"

    Public Enum KeyState

        ShiftUp
        ShiftDown
        CtrlDown
        CtrlUp

    End Enum

    Public Enum SortState

        Initial
        Asc
        Desc
        Custom

    End Enum

#End Region

#Region "Threading Related Definitions"
#Region "Span Type"
    Friend Enum SpanType
        Region = 1
        Area = 2
        Region2 = 1500
    End Enum

#End Region

#Region "STATIC_SPAN (Name of the thread)"
    Friend Module SpanConstants
        Friend Const STATIC_SPAN As String = "STATIC"
    End Module

#End Region

#End Region

End Namespace
End Namespace
