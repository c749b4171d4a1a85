' Tells design time from run time by checking which fixed suffix ends the upper-cased full name of
' the assembly that defines Integer.
Imports System.Reflection

Namespace DBSQLMobileDataSetUtil
Public Class DesignerUtil

    Public Shared Function IsDesignTime() As Boolean

        Dim assem As [Assembly] = GetType(Integer).Assembly
        If (Not assem Is Nothing) Then
            If (assem.FullName.ToUpper.EndsWith("B77A5C561934E089")) Then
                Return True
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' This check is independent of IsDesignTime, so a name matching neither suffix makes both
    ''' functions return False.
    ''' </summary>
    Public Shared Function IsRunTime() As Boolean

        Dim assem As [Assembly] = GetType(Integer).Assembly
        If (Not assem Is Nothing) Then
            If (assem.FullName.ToUpper.EndsWith("969DB8053D3322AC")) Then
                Return True
            End If
        End If

        Return False
    End Function

End Class
End Namespace
