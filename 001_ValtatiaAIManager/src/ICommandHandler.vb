''' <summary>
''' Implementers receive OnPreMove. The nested enums are reached through the interface name, as in
''' ICommandHandler.STATE_TYPE.
''' </summary>
Public Interface ICommandHandler

    ''' <summary>
    ''' Arguments:
    '''   OldTreeID --      Value Type: String --     Description: The ID of the item before Move.
    '''   OldNodePath --    Value Type:  --   Description: The full path and key of the item before Move.
    '''   NewNode --        Value Type: UltraTreeNode     Description: The Node object of the current (destination) node for the moved item.
    '''   NewKey --         Value Type: String     Description: The key of the moved node.
    '''   NewTreeID --      Value Type: String     Description: The future ID of the item after the move.
    ''' Remarks: 
    ''' Allows updating of required information in data model when drag-drop editing is used. Called once per node being moved. 
    ''' To cancel a move operation, throw an exception.
    ''' </summary>
    Sub OnPreMove(ByVal args As MoveEventArgs)

    ''' <summary>
    ''' The values run 0 to 3 in declaration order.
    ''' </summary>
    Enum PERMISSION_DEFAULT As Integer
        PERMISSION_DEFAULT_NONE = 0
        PERMISSION_DEFAULT_READ
        PERMISSION_DEFAULT_WRITE
        PERMISSION_DEFAULT_DELETE
    End Enum

    ''' <summary>
    ''' No member is given an explicit value, so SUPERADMIN_ONLY is 0 and DELETE is 4.
    ''' </summary>
    Enum PERMISSION As Integer
        SUPERADMIN_ONLY
        CREATE
        READ
        UPDATE
        DELETE
    End Enum

    ''' <summary>
    ''' Members after DEFAULT_VIEW_STATE take consecutive values, so PUSH_INVOICE_STATE is 8.
    ''' Inserting or reordering a member shifts every later value wherever these are stored or
    ''' compared as Integer.
    ''' </summary>
    Enum STATE_TYPE As Integer
        DEFAULT_VIEW_STATE = 0

        ' This view state is used to handle the old tranform.
        TRANSFORM_STATE_OLD
        NEW_TRANSFORM_STATE
        DELIVER_STATE
        PAYMENT_STATE
        RECORD_EXPENSE_STATE
        NEW_CREDIT_NOTE_STATE
        EDIT_CREDIT_NOTE_STATE

        PUSH_INVOICE_STATE
        PULL_INVOICE_STATE
        PUSH_BILL_STATE
        PUSH_CREDIT_INVOICE_STATE
        PUSH_JOURNAL_STATE

        ' Sync edit states
        RECORD_EDIT_SYNC_STATE
        RECORD_EDIT_SYNC_BILL_STATE

        OVERVIEW_TEXT_STATE
        SET_CONSSIGNMENT_LABEL_PARCEL_STATE
        CREATE_CONSIGNMENT_STATE

        SO_CONSIGNMENT_STATE
        READY_TO_SHIP_STATE
        READY_TO_SHIP_MULTILINES_GRID_STATE


        EDIT_ASSEMBLY_STATUS_TO_ASSEMBLY

        ' Sales order status
        EDIT_ORDER_STATUS_TO_PENDING_APPROVAL
        EDIT_ORDER_STATUS_TO_PENDING_FULFILLMENT
        EDIT_ORDER_STATUS_TO_PENDING_SCHEDULING
        EDIT_ORDER_STATUS_TO_SCHEDULED
        EDIT_ORDER_STATUS_TO_CLOSED

        ' Purchase order status
        EDIT_PO_STATUS_TO_PENDING_RECEIPT
        EDIT_PO_STATUS_TO_PENDING_BILLING

        ' Vendor Bill
        EDIT_VENDOR_BILL_STATUS_TO_REJECTED
        EDIT_VENDOR_BILL_STATUS_TO_PENDING_PACKING_LIST
        EDIT_VENDOR_BILL_STATUS_TO_PENDING_PAYMENT

        ' Vendor Payment
        EDIT_VENDOR_PAYMENT_STATUS_TO_REJECTED
        EDIT_VENDOR_PAYMENT_STATUS_TO_PENDING_PACKING_LIST
        EDIT_VENDOR_PAYMENT_STATUS_TO_PENDING_CLOSED

        CREATE_NEW_AI_SUPPLIER_INV_STATE

    End Enum

    ''' <summary>
    ''' This enum is numbered separately from STATE_TYPE. REPORT_OVERVIEW_TEXT_STATE is 0 while
    ''' STATE_TYPE.OVERVIEW_TEXT_STATE is 15, so the two must not be cast to each other.
    ''' </summary>
    Enum REPORT_TYPE As Integer
        REPORT_OVERVIEW_TEXT_STATE
        REPORT_CALL_API_PAYMENT_STATE
    End Enum

End Interface
