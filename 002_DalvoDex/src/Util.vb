Imports System.Data.SqlServerCe
Imports LanveTec.Controls
Imports System.Globalization

Public Class Util

    ''' <summary>
    ''' Convierte un String a Decimal 
    ''' </summary>
    Public Shared Function CTypeDecimal(ByVal o As String) As Decimal
        Try
            ' Unparsable text returns 0, the same as a real zero; CTypeNDecimal keeps them apart.
            Return Math.Round(CDec(o), 6)
        Catch ex As Exception
            Return 0.0
        End Try
    End Function

    ''' <summary>
    ''' Convierte un String a Decimal, en caso de que tenga algun error devuelve nulo. 
    ''' </summary>
    Public Shared Function CTypeNDecimal(ByVal o As String) As Decimal?
        Try
            Return Math.Round(CDec(o), 6)
        Catch ex As Exception
            Dim ndec As Decimal?
            ndec = Nothing

            Return ndec
        End Try
    End Function


    ''' <summary>
    ''' Convierte un String a Date
    ''' </summary>
    Public Shared Function CTypeDate(ByVal o As String, _
         ByVal format As String) As Date
        Try
            ' Invariant culture keeps parsing independent of the device's regional settings;
            ' failure returns MinValue.
            Return DateTime.ParseExact(o, format, CultureInfo.InvariantCulture)
        Catch ex As Exception
            Return DateTime.MinValue
        End Try
    End Function

    ''' <summary>
    ''' Agrega el header de las columnas del datagrid
    ''' </summary>
    Public Shared Function TSColumn(ByRef Dg As System.Windows.Forms.DataGrid, _
    ByVal value As String, ByVal label As String, ByVal size As Integer) As DataGridTextBoxColumn
        Dim cs As New DataGridTextBoxColumn

        cs.MappingName = value
        cs.HeaderText = label
        ' Size is a percentage of the grid width; a 240-pixel grid and size 25 give a 60-pixel
        ' column.
        cs.Width = Dg.Width * size / 100
        Return cs
    End Function

    ''' <summary>
    ''' Agrega las columnas al datagrid
    ''' </summary>
    Public Shared Sub AddCustomDataTableStyle(ByRef Dg As System.Windows.Forms.DataGrid, _
    ByVal Columns As String(,), ByVal MappingName As String)
        Dim ts1 As New DataGridTableStyle
        ' Appending "[]" makes the style apply when the grid is bound to an array of that type
        ' name.
        ts1.MappingName = MappingName + "[]"

        ' Rows hold mapping name, header text and width percentage, which must convert to Integer
        ' or the call throws.
        For index As Integer = 0 To Columns.GetUpperBound(0)
            ts1.GridColumnStyles.Add(TSColumn(Dg, _
                Columns(index, 0).ToString, Columns(index, 1).ToString, _
                Columns(index, 2).ToString))
        Next
        ' Clearing first leaves this as the only style.
        Dg.TableStyles.Clear()
        Dg.TableStyles.Add(ts1)
    End Sub

    'Recibe una fecha y determina si es válida.
    Public Shared Function ValidarFecha(ByVal Dia As Integer, _
    ByVal Mes As Integer, ByVal Anio As Integer) As Boolean
        Try
            ' Throws for a month outside 1 to 12, which the catch turns into False.
            Dim DiasFeb As Integer = System.DateTime.DaysInMonth(Anio, Mes)
            'Buscamos los días del mes; si el día está entre 1 y los días del
            'mes, entonces es válido. Sino devuelve falso.
            If Dia >= 1 AndAlso Dia <= DiasFeb Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    'Recibe un carácter y verifica si es un número.
    Public Shared Function ValidarNumero(ByVal Numero As Char) As Boolean
        Try
            Dim intchar As Integer = Asc(Numero)
            ' Codes 48 to 57 are ASCII "0" through "9".
            If (intchar >= 48) And (intchar <= 57) Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the sort text ("6 ASC,2 DESC") already holds the column number as a key.
    ''' </summary>
    Public Shared Function ColumnaOrdenada(ByVal Ordenamiento As String, ByVal Columna As Integer) As Boolean
        For Each strParte As String In Ordenamiento.Split(","c)
            If strParte.Trim().Split(" "c)(0) = CStr(Columna) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Disposes a list row panel built in code, with its context menu and the fonts its labels
    ''' were given (fonts inherited from the panel are left alone). Neither is freed with the panel.
    ''' </summary>
    Public Shared Sub DisposeRowPanel(ByVal RowPanel As Control)
        Dim RowMenu As ContextMenu = RowPanel.ContextMenu
        Dim RowFonts As New List(Of Font)
        For Each RowControl As Control In RowPanel.Controls
            If Not RowControl.Font Is RowPanel.Font Then RowFonts.Add(RowControl.Font)
        Next
        RowPanel.Dispose()
        If Not RowMenu Is Nothing Then RowMenu.Dispose()
        For Each RowFont As Font In RowFonts
            RowFont.Dispose()
        Next
    End Sub

    Public Shared Function UsersInResource(ByVal Resource As String) As Boolean
        Try
            ' Matches against the table's values, not its keys.
            If _Update.HTResources.ContainsValue(Resource) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function

End Class
