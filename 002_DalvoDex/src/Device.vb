' Exposes device information as shared members: battery charge percentages read through coredll
' power-status calls, a label that shows the number-lock state, and hardware identification
' strings. Each battery property fills a sequential-layout class through a native call, checks the
' return value for success and clamps the percentage to 0–100. If the call fails or throws, that
' property returns 0. The identification properties keep their values in private shared fields and
' return the shared nd text when an exception is thrown. Every member is shared, so all callers
' see the same cached values.
Imports Microsoft.WindowsCE.Forms

Public Class Device

    Public Shared widthDisplay As Short

    ''' <summary>
    ''' BatteryLife treats a return value of 1 as success. Passing False for fUpdate asks for the
    ''' status without forcing a refresh.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("coredll")> _
    Private Shared Function GetSystemPowerStatusEx(ByVal lpSystemPowerStatus As SYSTEM_POWER_STATUS_EX, ByVal fUpdate As Boolean) As UInteger
    End Function

    'Add starting with .Net CF v2.0
    'This structure is only supported on Windows Mobile 5.0 and available on the Pocket PC Phone Edition as well.
    'retrieve info on whether device has a removable backup battery e.g. an additional AA cell

    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
    Class SYSTEM_POWER_STATUS_EX2
        ''' <summary>
        ''' Sequential layout makes the marshaler lay these fields out in declaration order, so
        ''' their order and types must match the native structure exactly. Adding, removing or
        ''' reordering a field shifts every later offset and changes the size that BackupBatteryLife
        ''' compares against.
        ''' </summary>
        Public ACLineStatus As Byte
        Public BatteryFlag As Byte
        Public BatteryLifePercent As Byte
        Public Reserved1 As Byte
        Public BatteryLifeTime As Integer
        Public BatteryFullLifeTime As Integer
        Public Reserved2 As Byte
        Public BackupBatteryFlag As Byte
        Public BackupBatteryLifePercent As Byte
        Public Reserved3 As Byte
        Public BackupBatteryLifeTime As Integer
        Public BackupBatteryFullLifeTime As Integer
        Public BatteryVoltage As Integer
        Public BatteryCurrent As Integer
        Public BatteryAverageCurrent As Integer
        Public BatteryAverageInterval As Integer
        Public BatterymAHourConsumed As Integer
        Public BatteryTemperature As Integer
        Public BackupBatteryVoltage As Integer
        Public BatteryChemistry As Byte
    End Class

    'Add starting with .Net CF v2.0
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
    Class SYSTEM_POWER_STATUS_EX
        ''' <summary>
        ''' This is the shorter layout used by BatteryLife. Its first fields have the same order and
        ''' types as those at the start of SYSTEM_POWER_STATUS_EX2.
        ''' </summary>
        Public ACLineStatus As Byte
        Public BatteryFlag As Byte
        Public BatteryLifePercent As Byte
        Public Reserved1 As Byte
        Public BatteryLifeTime As Integer
        Public BatteryFullLifeTime As Integer
        Public Reserved2 As Byte
        Public BackupBatteryFlag As Byte
        Public BackupBatteryLifePercent As Byte
        Public Reserved3 As Byte
        Public BackupBatteryLifeTime As Integer
        Public BackupBatteryFullLifeTime As Integer
    End Class

    ''' <summary>
    ''' BackupBatteryLife passes the marshaled size of the structure as dwLen and treats a return
    ''' equal to that same size as success.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("coredll")> _
    Private Shared Function GetSystemPowerStatusEx2(ByVal lpSystemPowerStatus As SYSTEM_POWER_STATUS_EX2, ByVal dwLen As UInteger, ByVal fUpdate As Boolean) As UInteger
    End Function

    ''' <summary>
    ''' If the native call returns anything other than 1, no Return runs, so the getter yields the
    ''' Integer default of 0, the same value as on an exception.
    ''' </summary>
    Public Shared ReadOnly Property BatteryLife() As Integer
        Get
            Try
                Dim referenceInfo As New SYSTEM_POWER_STATUS_EX
                If Convert.ToInt32(GetSystemPowerStatusEx(referenceInfo, False)) = 1 Then 'Succeeded 
                    ' BatteryLifePercent is a Byte (0–255), so any raw value above 100 is capped.
                    ' For example, a raw 200 is returned as 100.
                    Select Case referenceInfo.BatteryLifePercent
                        Case Is < 0
                            Return 0
                        Case Is > 100
                            Return 100
                        Case Else
                            Return referenceInfo.BatteryLifePercent
                    End Select
                End If
            Catch ex As Exception
                System.Diagnostics.Debug.WriteLine("BatteryLife" & ex.Message)
                ' Failure is logged to the debug output only, so callers cannot tell an error
                ' apart from an empty battery.
                Return 0
            End Try
        End Get
    End Property


    Public Shared ReadOnly Property BackupBatteryLife() As Integer
        Get
            Try
                Dim referenceInfo2 As New SYSTEM_POWER_STATUS_EX2
                ' Marshal.SizeOf is computed from the instance and converted to UInteger to match
                ' the dwLen parameter. The same size is then compared with the Int32 form of the
                ' return value.
                If Convert.ToInt32(GetSystemPowerStatusEx2(referenceInfo2, Convert.ToUInt32(Runtime.InteropServices.Marshal.SizeOf(referenceInfo2)), False)) = Runtime.InteropServices.Marshal.SizeOf(referenceInfo2) Then 'Succeeded 
                    ' The same clamping as BatteryLife, applied to the backup battery byte. A
                    ' return value that does not match the size falls through to the default 0.
                    Select Case referenceInfo2.BackupBatteryLifePercent
                        Case Is < 0
                            Return 0
                        Case Is > 100
                            Return 100
                        Case Else
                            Return referenceInfo2.BackupBatteryLifePercent
                    End Select
                End If
            Catch ex As Exception
                System.Diagnostics.Debug.WriteLine("BackupBatteryLife" & ex.Message)
                Return 0
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property ACLineStatus() As Boolean
        Get
            Try
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Public Shared Property NumlockKeyState() As Boolean
        Get
            Try

            Catch
                Return False
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try

            Catch
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Gives the label one character and one colour from _Definitions, based on NumlockKeyState:
    ''' "1" with NumColor when it is True, otherwise "A" with AlphaColor.
    ''' </summary>
    Public Shared Sub NumLookTriger(ByRef lbl As Label)
        If NumlockKeyState = True Then
            lbl.ForeColor = _Definitions.NumColor
            lbl.Text = "1"
        Else
            lbl.ForeColor = _Definitions.AlphaColor
            lbl.Text = "A"
        End If
    End Sub

    Public Shared Property CapslockKeyState() As Boolean
        Get
            Try

            Catch
                Return False
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try

            Catch
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A shared cache for the whole process. The getter returns the field as it stands and uses nd
    ''' only when an exception is thrown.
    ''' </summary>
    Private Shared _CPLDVersion As String
    Public Shared ReadOnly Property CPLDVersion() As String
        Get
            Try
                If (_CPLDVersion Is Nothing) Then

                End If
                Return _CPLDVersion
            Catch ex As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _KernelDate As String
    Public Shared ReadOnly Property KernelDate() As String
        Get
            Try
                If (_KernelDate Is Nothing) Then

                End If
                Return _KernelDate
            Catch ex As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _KernelVersion As String
    Public Shared ReadOnly Property KernelVersion() As String
        Get
            Try
                If (_KernelVersion Is Nothing) Then

                End If
                Return _KernelVersion
            Catch ex As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _ManufacturingDate As String
    Public Shared ReadOnly Property ManufacturingDate() As String
        Get
            Try
                If (_ManufacturingDate Is Nothing) Then

                End If
                Return _ManufacturingDate
            Catch ex As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _ModelNumber As String
    Public Shared ReadOnly Property ModelNumber() As String
        Get
            Try
                If (_ModelNumber Is Nothing) Then
                End If
                Return _ModelNumber
            Catch ex As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _SerialNumber As String
    Public Shared ReadOnly Property SerialNumber() As String
        Get
            Try
                If (_SerialNumber Is Nothing) Then
                    ' The first read stores the nd text in the cache, so later reads return that
                    ' same string without checking again.
                    _SerialNumber = nd
                End If
                Return _SerialNumber
            Catch ex As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _PartNumber As String
    Public Shared ReadOnly Property PartNumber() As String
        Get
            Try
                If (_PartNumber Is Nothing) Then
                End If
                Return _PartNumber
            Catch ex As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _SpecialPartNumber As String
    Public Shared ReadOnly Property SpecialPartNumber() As String
        Get
            Try
                If (_SpecialPartNumber Is Nothing) Then
                End If
                Return _SpecialPartNumber
            Catch ex As Exception
                Return nd
            End Try
        End Get
    End Property

    'Campos del device para mostrar en Consola
    Public Shared fecha As DateTime = Nothing
    Public Shared fechaStatus As Boolean = False
    ''' <summary>
    ''' Public and writable. Reassigning it later does not change a _SerialNumber that was already
    ''' cached, because the field keeps its own reference to the old string.
    ''' </summary>
    Public Shared nd As String = "No disponible"

End Class
