' Applies assembly-wide attributes: a strong-name key file, hidden from COM, CLS-compliant, a
' fixed version, and allowing partially trusted callers. It also groups in one class the text
' constants that name this assembly, its string resources and its companion design-time
' assemblies, so other code can refer to them by string.
Imports System
Imports System.Security.Permissions
Imports System.Runtime.CompilerServices

<Assembly: System.Reflection.AssemblyKeyFile("..\..\..\..\signing\infragistics.ultimate.keys"), _
 Assembly: System.Runtime.InteropServices.ComVisible(False), _
 Assembly: System.CLSCompliant(True), _
 Assembly: System.Reflection.AssemblyCompany("Infragistics, Inc."), _
 Assembly: System.Reflection.AssemblyCopyright("Copyright © 2004-2009 Infragistics, Inc.  All Rights Reserved."), _
 Assembly: System.Reflection.AssemblyCultureAttribute(""), _
 Assembly: System.Reflection.AssemblyTrademark("Infragistics is a registered trademark of Infragistics, Inc."), _
 Assembly: System.Reflection.AssemblyVersion("6.2.20062.34"), _
 Assembly: System.Reflection.AssemblyDelaySign(False), _
 Assembly: System.Runtime.CompilerServices.StringFreezingAttribute(), _
 Assembly: System.Security.AllowPartiallyTrustedCallers()> 

Namespace Win
Namespace UltraWinGrid

Friend Class AssemblyRef

#Region "Assembly Details"
	' These constants are referenced by the StringManager code in 
	' order to obtain the manifest resource stream holding the string 
	' information for that assembly. 
	Public Const BaseResourceName As String = "Infragistics.Win.UltraWinGrid.strings"

	Private Const AssemblyPrefix As String = "Infragistics"

#End Region ' Assembly Details

    ''' <summary>
    ''' Full assembly display names let a design-time type be named by string without a compile-time
    ''' reference; because the name carries version and public key token, any mismatch with the
    ''' deployed strong-named assembly stops it from loading.
    ''' </summary>
    Public Const Design As String = "Infragistics.Win.UltraWinGrid.v6.2.Design, Version=6.2.20062.34, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb"
    Public Const FormulaBuilderDesign As String = "Infragistics.Win.UltraWinCalcManager.v6.2.FormulaBuilder, Version=6.2.20062.34, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb"

    ''' <summary>
    ''' The binder name and the assembly name hold the same text, so a change to one usually has to
    ''' be matched in the other.
    ''' </summary>
    Friend Const BinderAssemblyName As String = "Infragistics.Win.UltraWinGrid.v6.2"
    Friend Const AssemblyName As String = "Infragistics.Win.UltraWinGrid.v6.2"
    Friend Const AssemblyProduct As String = "Infragistics.Win.UltraWinGrid"
    Friend Const AssemblyDescriptionBase As String = "Infragistics UltraGrid control class library"
    Friend Const Configuration As String = "Release"
    Friend Const ProductTitleSuffix As String = ""

End Class

End Namespace
End Namespace
