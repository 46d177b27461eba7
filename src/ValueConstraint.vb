Option Strict On
Namespace Win

    ''' <summary>
    ''' Records what an editor mask allows, as EditorMask.Parse finds it; each setter only sets its
    ''' own flag.
    ''' </summary>
    Friend NotInheritable Class ValueConstraint

        Private allowDigit As Boolean
        Private allowWhiteSpace As Boolean
        Private allowLetter As Boolean
        Private caseSpecific As Boolean

        Friend Sub SetAllowDigit()
            allowDigit = True
        End Sub

        Friend Sub SetAllowWhiteSpace()
            allowWhiteSpace = True
        End Sub

        Friend Sub SetAllowLetter()
            allowLetter = True
        End Sub

        Friend Sub MakeCaseSpecific()
            caseSpecific = True
        End Sub

    End Class

End Namespace
