''' <summary>
''' Shared enums numbered implicitly from zero in declaration order. LoginValue has UserId = 0 and
''' ServerDate = 1. InventoryStructure runs from MAI_ID = 0 to LPI_ID = 27. Inserting, removing or
''' reordering a member shifts the value of every member after it.
''' </summary>
Public Module Structures

#Region "Shared Structures"
    Public Enum LoginValue As Integer
        UserId
        ServerDate
    End Enum

#End Region


    ''' <summary>
    ''' Value of InventoryStructure
    ''' </summary>
    Public Enum InventoryStructure As Integer
        MAI_ID
        MAI_SKU
        MAI_SKU2
        MAI_DESCRIPTION
        ITT_DESCRIPTION
        UOM_HANDLING_ID
        UOM_HANDLING_DESCRIPTION
        UOM_INBOUND_ID
        UOM_INBOUND_DESCRIPTION
        UOM_INBOUND_EACH_VALUE
        MAI_QA_STATE_DEFAULT
        QST_NAME
        MAI_LOT
        LPI_LOT
        MAI_CREATED_DATE
        LPI_CREATED_DATE
        MAI_EXPIRY_DATE
        LPI_EXPIRY_DATE
        MAI_WEIGHING
        LPI_WEIGHING
        MAI_SERIAL_NUMBER
        LPI_SERIAL_NUMBER
        UOM_PACKING_ID
        UOM_PACKING_DESCRIPTION
        MAI_PACKAGING
        IFD_ID
        ILS_NAME
        LPI_ID
    End Enum


End Module
