' Holds one inventory count record in memory: its ids, location, an optional LPN, the item,
' quantity, unit id, creator, creation time and state. Each value sits in a private backing field
' behind a plain get/set property with no checks or side effects, so values come out exactly as
' they were set. Option Strict On means any code in this file must convert types explicitly, so a
' database value cannot be narrowed by an implicit cast.
Option Strict On
Imports System.Data.SqlServerCe


Public Class TinInventoryCountsEO
    ''' <summary>
    ''' Long id fields start at 0 until set, so an unset id cannot be told apart from an id of 0.
    ''' </summary>
    Private _INVC_ID As Long
    Public Property INVC_ID() As Long
        Get
            Return _INVC_ID

        End Get
        Set(ByVal value As Long)
            _INVC_ID = value

        End Set
    End Property


    Private _INVC_TASK_ID As Long
    Public Property INVC_TASK_ID() As Long
        Get
            Return _INVC_TASK_ID

        End Get
        Set(ByVal value As Long)
            _INVC_TASK_ID = value

        End Set
    End Property


    Private _INVC_LOCATION_TYPE As String
    Public Property INVC_LOCATION_TYPE() As String
        Get
            Return _INVC_LOCATION_TYPE

        End Get
        Set(ByVal value As String)
            _INVC_LOCATION_TYPE = value

        End Set
    End Property


    Private _INVC_LOCATION_ID As Long
    Public Property INVC_LOCATION_ID() As Long
        Get
            Return _INVC_LOCATION_ID

        End Get
        Set(ByVal value As Long)
            _INVC_LOCATION_ID = value

        End Set
    End Property


    Private _INVC_LOCATION_CODE As String
    Public Property INVC_LOCATION_CODE() As String
        Get
            Return _INVC_LOCATION_CODE

        End Get
        Set(ByVal value As String)
            _INVC_LOCATION_CODE = value

        End Set
    End Property


    ''' <summary>
    ''' This is the only nullable id. Nothing means no LPN, which differs from 0, and reading .Value
    ''' while it is empty throws.
    ''' </summary>
    Private _INVC_LPN_ID As Nullable(Of Long)
    Public Property INVC_LPN_ID() As Nullable(Of Long)
        Get
            Return _INVC_LPN_ID

        End Get
        Set(ByVal value As Nullable(Of Long))
            _INVC_LPN_ID = value

        End Set
    End Property


    ''' <summary>
    ''' String fields start as Nothing, not as an empty string, so callers should check for Nothing
    ''' before calling string methods on them.
    ''' </summary>
    Private _INVC_LPN_CODE As String
    Public Property INVC_LPN_CODE() As String
        Get
            Return _INVC_LPN_CODE

        End Get
        Set(ByVal value As String)
            _INVC_LPN_CODE = value

        End Set
    End Property


    Private _INVC_ITEM_ID As Long
    Public Property INVC_ITEM_ID() As Long
        Get
            Return _INVC_ITEM_ID

        End Get
        Set(ByVal value As Long)
            _INVC_ITEM_ID = value

        End Set
    End Property


    Private _INVC_ITEM_SKU As String
    Public Property INVC_ITEM_SKU() As String
        Get
            Return _INVC_ITEM_SKU

        End Get
        Set(ByVal value As String)
            _INVC_ITEM_SKU = value

        End Set
    End Property


    Private _INVC_ITEM_DESCRIPTION As String
    Public Property INVC_ITEM_DESCRIPTION() As String
        Get
            Return _INVC_ITEM_DESCRIPTION

        End Get
        Set(ByVal value As String)
            _INVC_ITEM_DESCRIPTION = value

        End Set
    End Property


    ''' <summary>
    ''' Decimal keeps fractional counts such as 2.5 exact, with no binary floating-point rounding.
    ''' </summary>
    Private _INVC_QTY As Decimal
    Public Property INVC_QTY() As Decimal
        Get
            Return _INVC_QTY

        End Get
        Set(ByVal value As Decimal)
            _INVC_QTY = value

        End Set
    End Property


    ''' <summary>
    ''' Unlike INVC_LPN_ID, this id is not nullable, so it cannot be left empty and reads 0 until it
    ''' is set.
    ''' </summary>
    Private _INVC_UOM_ID As Long
    Public Property INVC_UOM_ID() As Long
        Get
            Return _INVC_UOM_ID

        End Get
        Set(ByVal value As Long)
            _INVC_UOM_ID = value

        End Set
    End Property


    Private _INVC_CREATED_BY As String
    Public Property INVC_CREATED_BY() As String
        Get
            Return _INVC_CREATED_BY

        End Get
        Set(ByVal value As String)
            _INVC_CREATED_BY = value

        End Set
    End Property


    ''' <summary>
    ''' An unset creation time holds Date.MinValue, which is midnight on 1 January of year 1.
    ''' </summary>
    Private _INVC_CREATED_ON As Date
    Public Property INVC_CREATED_ON() As Date
        Get
            Return _INVC_CREATED_ON

        End Get
        Set(ByVal value As Date)
            _INVC_CREATED_ON = value

        End Set
    End Property


    ''' <summary>
    ''' The state is free text, and nothing in this class limits it to a fixed set of values.
    ''' </summary>
    Private _INVC_STATE As String
    Public Property INVC_STATE() As String
        Get
            Return _INVC_STATE

        End Get
        Set(ByVal value As String)
            _INVC_STATE = value

        End Set
    End Property

End Class
