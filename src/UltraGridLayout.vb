' Adds to the layout class a nested holder of string keys for the special-row separator's
' visibility and height.
Option Strict On
Namespace Win
Namespace UltraWinGrid

	Partial Class UltraGridLayout

		Friend NotInheritable Class KB
			Friend Const SpecialRowSeparatorVisible As String = "UltraGridBandInterface.SpecialRowSeparatorVisible"
			Friend Const SpecialRowSeparatorHeight As String = "UltraGridBandInterface.SpecialRowSeparatorHeight"
		End Class

	End Class

End Namespace
End Namespace
