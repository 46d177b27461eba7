Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class EditorMaskTests

    ' EditorMask and ValueConstraint are Friend in a strong-named assembly, so they are reached by
    ' reflection. Returns the constraint's flags: digits, white space, letters, case-specific.
    Private Shared Function Parse(mask As String) As Boolean()
        ' Passing True makes GetType throw if the type is not found, rather than returning Nothing
        ' and failing later with a less clear error.
        Dim editorMask As Type = GetType(BorderSides).Assembly.GetType("Infragistics.Win.UltraWinGrid.EditorMask", True)
        ' Parse is looked up as a non-public Shared method and called with three arguments: the
        ' mask, Nothing and 0; the object it returns is the constraint whose private fields are
        ' read next.
        Dim constraint As Object = editorMask.GetMethod("Parse", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, New Object() {mask, Nothing, 0})
        ' The order of the field names fixes the order of the returned array, which must match the
        ' digit, whiteSpace, letter and caseSpecific columns of the test data.
        Return {"allowDigit", "allowWhiteSpace", "allowLetter", "caseSpecific"}.Select(
            Function(name) CBool(constraint.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(constraint))).ToArray()
    End Function

    <Theory>
    <InlineData("##-##", True, False, False, False)>
    <InlineData("  ", False, True, False, False)>
    <InlineData("<&", False, False, True, True)>
    <InlineData(">", False, False, True, True)>
    <InlineData("[?]&x", False, False, False, False)>
    <InlineData("", False, False, False, False)>
    Public Sub ParseSetsWhatTheMaskAllows(mask As String, digit As Boolean, whiteSpace As Boolean, letter As Boolean, caseSpecific As Boolean)
        Assert.Equal({digit, whiteSpace, letter, caseSpecific}, Parse(mask))
    End Sub

    <Fact>
    Public Sub ParseOfNothingThrows()
        ' Reflection wraps any exception thrown inside the invoked method in a
        ' TargetInvocationException, so the original exception is checked through InnerException.
        Dim e = Assert.Throws(Of TargetInvocationException)(Sub() Parse(Nothing))
        Assert.IsType(Of NullReferenceException)(e.InnerException)
    End Sub

End Class
