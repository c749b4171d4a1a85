Namespace ConsultaDataSetUtil
    Public Class DesignerUtil
        ''' <summary>
        ''' Verify if the current execution environment is .Net(tm) 
        ''' Framework design-time.
        ''' </summary>
        ''' <returns>true: if the current environment is design-time. 
        ''' false: if not.</returns>
        Public Shared Function IsDesignTime() As Boolean
            ' Int32 is defined in the core library, so the identity of that assembly shows which
            ' framework is running.
            Dim fxAssembly As System.Reflection.Assembly = GetType(System.Int32).Assembly
            If Not (fxAssembly Is Nothing) Then
                ' The full name ends with the public key token. Upper-casing the name first makes
                ' the match ignore case.
                If (fxAssembly.FullName.ToUpper().EndsWith("B77A5C561934E089")) Then
                    Return True
                End If
            End If
            Return False
        End Function

        ''' <summary>
        ''' Verify if the current execution environment is .Net(tm) 
        '''     Compact Framework or Standard Framework runtime.
        ''' </summary>
        ''' <returns>true: if the current environment is runtime. 
        ''' false: if not.</returns>
        Public Shared Function IsRunTime() As Boolean
            Dim fxAssembly As System.Reflection.Assembly = GetType(System.Int32).Assembly
            If Not (fxAssembly Is Nothing) Then
                ' This checks a different token. When neither token matches, both functions return
                ' False, so IsRunTime is not simply the opposite of IsDesignTime.
                If (fxAssembly.FullName.ToUpper().EndsWith("969DB8053D3322AC")) Then
                    Return True
                End If
            End If

            Return False
        End Function
    End Class
End Namespace
