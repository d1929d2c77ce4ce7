' Customizes a string property converter so the property grid shows a plain text field with no
' standard values list.
Imports System.ComponentModel

Public Class ItemsNoEditableConverter
    Inherits StringConverter

    ' Removes the standard list by disallowing standard values.

    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return False
    End Function

    Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function

End Class
