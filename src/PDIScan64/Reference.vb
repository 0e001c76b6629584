' Integer enumerations in the PDIScan64 namespace cover error codes, range constants and setting
' tags. They also define value sets for buffers, colour depth, orientation, page size, choice and
' data types, callback kinds, imprinter and MICR settings, eject direction, and diagnostic
' functions. Apart from pdiscan_ranges and pd_internal_function_types, each enum brackets its
' members between ENUM_LBOUND and ENUM_UBOUND, so a value is in range when it lies strictly
' between them. Members take implicit values by position, so inserting or reordering a line
' renumbers every later member. Enums sharing a name with PDIScan32 have the same members but are
' separate types.
Option Strict On
Option Explicit On

Namespace PDIScan64
    
    ''' <summary>
    ''' LBOUND at -1 makes NONE equal 0. A zero status therefore converts to PDISCAN_ERR_NONE,
    ''' values 1 to 20 name the other members, and UBOUND is 21.
    ''' </summary>
    Public Enum pdiscan_errors
        
        PDISCAN_ERR_ENUM_LBOUND = -1
        
        PDISCAN_ERR_NONE
        
        PDISCAN_ERR_INTERNAL
        
        PDISCAN_ERR_FUNCTION_CALL_SEQUENCE
        
        PDISCAN_ERR_INVALID_PARAM
        
        PDISCAN_ERR_FILE_OPEN_READ
        
        PDISCAN_ERR_FILE_OPEN_WRITE
        
        PDISCAN_ERR_FILE_READ
        
        PDISCAN_ERR_FILE_WRITE
        
        PDISCAN_ERR_OUT_OF_MEMORY
        
        PDISCAN_ERR_CANNOT_LOAD_LIBRARY
        
        PDISCAN_ERR_UNEXPECTED
        
        PDISCAN_ERR_ASSERTION_FAILURE
        
        PDISCAN_ERR_SCANNER_NOT_FOUND
        
        PDISCAN_ERR_FEEDER_EMPTY
        
        PDISCAN_ERR_PAPER_JAM
        
        PDISCAN_ERR_SCANNER_ERROR
        
        PDISCAN_ERR_DOUBLE_FEED
        
        PDISCAN_ERR_COVER_OPEN
        
        PDISCAN_ERR_INVALID_TAG
        
        PDISCAN_ERR_STRING_BUFFER_TOO_SMALL
        
        PDISCAN_ERR_THREAD_FATAL
        
        PDISCAN_ERR_ENUM_UBOUND
    End Enum
    
    Public Enum pdiscan_ranges
        
        PD_RANGE_CONSTANT_MIN = -3
        
        PD_RANGE_CONSTANT_MAX = -2
        
        PD_RANGE_CONSTANT_STEP = -1
    End Enum
    
    ''' <summary>
    ''' ASCII is 1 and BINARY is 2. The 0 held by an unassigned variable of this type is the LBOUND
    ''' sentinel, not a usable buffer kind, and the same is true of every enum here whose LBOUND is
    ''' implicit.
    ''' </summary>
    Public Enum pd_buffer_types
        
        PD_BUFFER_ENUM_LBOUND
        
        PD_BUFFER_ASCII
        
        PD_BUFFER_BINARY
        
        PD_BUFFER_ENUM_UBOUND
    End Enum
    
    Public Enum pd_raw_mode_message_types
        
        PD_RAW_MODE_MESSAGE_TYPE_ENUM_LBOUND
        
        PD_RAW_MODE_MESSAGE_TYPE_GENERAL
        
        PD_RAW_MODE_MESSAGE_TYPE_IMAGE
        
        PD_RAW_MODE_MESSAGE_TYPE_ERROR
        
        PD_RAW_MODE_MESSAGE_TYPE_ENUM_UBOUND
    End Enum
    
    ''' <summary>
    ''' The single member has an explicit value far above every positional value in the file, so it
    ''' cannot coincide with any of their members. It has no LBOUND or UBOUND sentinels, so the
    ''' between-the-bounds check used for the other enums does not apply to it.
    ''' </summary>
    Public Enum pd_internal_function_types
        
        PD_INTERNAL_SET_THRESHOLD = 9847837
    End Enum
    
    Public Enum pd_scrambled_duplex_mode
        
        PD_SCRAMBLED_ENUM_LBOUND
        
        PD_SCRAMBLED_FRONT_ONLY
        
        PD_SCRAMBLED_BACK_ONLY
        
        PD_SCRAMBLED_BOTH
        
        PD_SCRAMBLED_ENUM_UBOUND
    End Enum
    
    ''' <summary>
    ''' Values are positions, not bit counts: BITONAL is 1, 4_BIT_GRAYSCALE 2, 8_BIT_GRAYSCALE 3,
    ''' 8_BIT_COLOR 4 and 24_BIT_COLOR 5. Code that needs the depth in bits must map each member
    ''' rather than use CInt on it.
    ''' </summary>
    Public Enum pd_color_depths
        
        PD_COLOR_DEPTH_ENUM_LBOUND
        
        PD_COLOR_DEPTH_BITONAL
        
        PD_COLOR_DEPTH_4_BIT_GRAYSCALE
        
        PD_COLOR_DEPTH_8_BIT_GRAYSCALE
        
        PD_COLOR_DEPTH_8_BIT_COLOR
        
        PD_COLOR_DEPTH_24_BIT_COLOR
        
        PD_COLOR_DEPTH_ENUM_UBOUND
    End Enum
    
    Public Enum pd_orientations
        
        PD_ORIENTATION_ENUM_LBOUND
        
        PD_ORIENTATION_PORTRAIT
        
        PD_ORIENTATION_LANDSCAPE
        
        PD_ORIENTATION_ENUM_UBOUND
    End Enum
    
    Public Enum pd_page_sizes
        
        PD_PAGE_SIZE_ENUM_LBOUND
        
        PD_PAGE_SIZE_A0
        
        PD_PAGE_SIZE_A1
        
        PD_PAGE_SIZE_A2
        
        PD_PAGE_SIZE_A3
        
        PD_PAGE_SIZE_A4
        
        PD_PAGE_SIZE_A5
        
        PD_PAGE_SIZE_A6
        
        PD_PAGE_SIZE_B0
        
        PD_PAGE_SIZE_B1
        
        PD_PAGE_SIZE_B2
        
        PD_PAGE_SIZE_B3
        
        PD_PAGE_SIZE_B4
        
        PD_PAGE_SIZE_B5
        
        PD_PAGE_SIZE_B6
        
        PD_PAGE_SIZE_LETTER
        
        PD_PAGE_SIZE_LEGAL
        
        PD_PAGE_SIZE_LEGAL_LONG
        
        PD_PAGE_SIZE_B
        
        PD_PAGE_SIZE_PERSONAL_CHECK
        
        PD_PAGE_SIZE_BUSINESS_CHECK
        
        PD_PAGE_SIZE_COUPON
        
        PD_PAGE_SIZE_MAXIMUM_SIZE
        
        PD_PAGE_SIZE_ENUM_UBOUND
    End Enum
    
    Public Enum pd_choice_types
        
        PD_CHOICE_TYPE_ENUM_LBOUND
        
        PD_CHOICE_TYPE_LIST
        
        PD_CHOICE_TYPE_RANGE
        
        PD_CHOICE_TYPE_UNRESTRICTED
        
        PD_CHOICE_TYPE_ENUM_UBOUND
    End Enum
    
    ''' <summary>
    ''' LONG is 1, STRING 2, BOOLEAN 3 and ENUMERATION 4. Names are used as they stand, and like
    ''' every enum in this file the type itself is Integer-backed.
    ''' </summary>
    Public Enum pd_data_types
        
        PD_DATA_TYPE_ENUM_LBOUND
        
        PD_DATA_TYPE_LONG
        
        PD_DATA_TYPE_STRING
        
        PD_DATA_TYPE_BOOLEAN
        
        PD_DATA_TYPE_ENUMERATION
        
        PD_DATA_TYPE_ENUM_UBOUND
    End Enum
    
    ''' <summary>
    ''' Callback kinds run from 1 for IMPRINTER_STRING to 8 for PROCESSED_DATA, with UBOUND at 9. A
    ''' Select Case over them should treat 0 and 9 as out of range rather than as callbacks.
    ''' </summary>
    Public Enum pd_callback_types
        
        PD_CALLBACK_TYPE_ENUM_LBOUND
        
        PD_CALLBACK_TYPE_IMPRINTER_STRING
        
        PD_CALLBACK_TYPE_PAGE_EJECT
        
        PD_CALLBACK_TYPE_PAGE_END
        
        PD_CALLBACK_TYPE_SCANNING_ERROR
        
        PD_CALLBACK_TYPE_IMAGE_INFORMATION
        
        PD_CALLBACK_TYPE_IMAGE_FILENAME
        
        PD_CALLBACK_TYPE_CUSTOM_MESSAGE
        
        PD_CALLBACK_TYPE_PROCESSED_DATA
        
        PD_CALLBACK_TYPE_ENUM_UBOUND
    End Enum
    
    Public Enum pd_imprinter_horizontal_offset_bases
        
        PD_IMPRINTER_HORIZONTAL_OFFSET_BASE_ENUM_LBOUND
        
        PD_IMPRINTER_HORIZONTAL_OFFSET_BASE_LEADING_EDGE
        
        PD_IMPRINTER_HORIZONTAL_OFFSET_BASE_TRAILING_EDGE
        
        PD_IMPRINTER_HORIZONTAL_OFFSET_BASE_ENUM_UBOUND
    End Enum
    
    Public Enum pd_micr_types
        
        PD_MICR_TYPE_ENUM_LBOUND
        
        PD_MICR_TYPE_E13B
        
        PD_MICR_TYPE_CMC7
        
        PD_MICR_TYPE_ENUM_UBOUND
    End Enum
    
    ''' <summary>
    ''' Members are positions, not angles: _0 is 1, _90 is 2, _180 is 3 and _270 is 4. A value in
    ''' degrees must be mapped member by member.
    ''' </summary>
    Public Enum pd_imprinter_text_orientations
        
        PD_IMPRINTER_TEXT_ORIENTATION_ENUM_LBOUND
        
        PD_IMPRINTER_TEXT_ORIENTATION_0
        
        PD_IMPRINTER_TEXT_ORIENTATION_90
        
        PD_IMPRINTER_TEXT_ORIENTATION_180
        
        PD_IMPRINTER_TEXT_ORIENTATION_270
        
        PD_IMPRINTER_TEXT_ORIENTATION_ENUM_UBOUND
    End Enum
    
    ''' <summary>
    ''' FRONT is 1, BACK 2, WAIT 3 and RESCAN 4. These values are unrelated to EJECT_BACK (24) and
    ''' EJECT_FRONT (25) in pd_diagnostic_function_types, which belong to a different type.
    ''' </summary>
    Public Enum pd_eject_directions
        
        PD_EJECT_DIRECTION_ENUM_LBOUND
        
        PD_EJECT_DIRECTION_FRONT
        
        PD_EJECT_DIRECTION_BACK
        
        PD_EJECT_DIRECTION_WAIT
        
        PD_EJECT_DIRECTION_RESCAN
        
        PD_EJECT_DIRECTION_ENUM_UBOUND
    End Enum
    
    ''' <summary>
    ''' Values run from 1 for CONNECT_IN_RAW_MODE to 25 for EJECT_FRONT, with UBOUND at 26. A new
    ''' entry placed just before UBOUND leaves every existing value unchanged, while one inserted in
    ''' the middle shifts all later entries.
    ''' </summary>
    Public Enum pd_diagnostic_function_types
        
        PD_DIAG_FUNC_TYPE_ENUM_LBOUND
        
        PD_DIAG_FUNC_TYPE_CONNECT_IN_RAW_MODE
        
        PD_DIAG_FUNC_TYPE_SEND_RAW_MODE_MESSAGE
        
        PD_DIAG_FUNC_TYPE_ERASE_FIRMWARE
        
        PD_DIAG_FUNC_TYPE_UPLOAD_FIRMWARE_FROM_MEMORY
        
        PD_DIAG_FUNC_TYPE_UPLOAD_FIRMWARE_FROM_FILE
        
        PD_DIAG_FUNC_TYPE_GET_CALIBRATION_DATA
        
        PD_DIAG_FUNC_TYPE_SET_CALIBRATION_DATA
        
        PD_DIAG_FUNC_TYPE_CHANGE_DESCRAMBLING_STATE
        
        PD_DIAG_FUNC_TYPE_CHANGE_CALIBRATION_STATE
        
        PD_DIAG_FUNC_TYPE_DEALLOCATE_MEMORY_BUFFER
        
        PD_DIAG_FUNC_TYPE_DESCRAMBLE_IMAGES
        
        PD_DIAG_FUNC_TYPE_AUTOCROP_IMAGE
        
        PD_DIAG_FUNC_TYPE_GET_SCANNER_STATUS
        
        PD_DIAG_FUNC_TYPE_RESET_SCANNER
        
        PD_DIAG_FUNC_TYPE_RESET_CPLD
        
        PD_DIAG_FUNC_TYPE_CHANGE_LOGGING_STATE
        
        PD_DIAG_FUNC_TYPE_PERFORM_IMAGE_CALIBRATION
        
        PD_DIAG_FUNC_TYPE_PERFORM_SPEED_CALIBRATION
        
        PD_DIAG_FUNC_TYPE_DESKEW_IMAGE
        
        PD_DIAG_FUNC_TYPE_PERFORM_RAW_MODE_IMPRINTING
        
        PD_DIAG_FUNC_TYPE_GET_SERIAL_NUMBER
        
        PD_DIAG_FUNC_TYPE_SET_SERIAL_NUMBER
        
        PD_DIAG_FUNC_TYPE_SET_BRIGHTNESS_AS_DEFAULT
        
        PD_DIAG_FUNC_TYPE_EJECT_BACK
        
        PD_DIAG_FUNC_TYPE_EJECT_FRONT
        
        PD_DIAG_FUNC_TYPE_ENUM_UBOUND
    End Enum
    
    ''' <summary>
    ''' As in PDIScan32, PD_ERROR_CODE is 3 and lies inside the bounds alongside OMR (1) and BARCODE
    ''' (2).
    ''' </summary>
    Public Enum pd_process_types
        
        PD_PROCESS_ENUM_LBOUND
        
        PD_PROCESS_OMR
        
        PD_PROCESS_BARCODE
        
        PD_ERROR_CODE
        
        PD_PROCESS_ENUM_UBOUND
    End Enum
    
    Public Enum pd_paper_sources
        
        PD_PAPER_SOURCE_ENUM_LBOUND
        
        PD_PAPER_SOURCE_ADF
        
        PD_PAPER_SOURCE_FLATBED
        
        PD_PAPER_SOURCE_MANUAL
        
        PD_PAPER_SOURCE_PANEL
        
        PD_PAPER_SOURCE_AUTOMATIC
        
        PD_PAPER_SOURCE_ENUM_UBOUND
    End Enum
    
    Public Enum pd_page_types
        
        PD_PAGE_ENUM_LBOUND
        
        PD_PAGE_FRONT
        
        PD_PAGE_BACK
        
        PD_BARCODE_READER
        
        PD_PAGE_ENUM_UBOUND
    End Enum
    
    ''' <summary>
    ''' The members match the PDIScan32 tags value for value, from SUPPORTED_TAGS at 1 to
    ''' IMAGE_TEMP_PATH at 34. Keeping both lists in the same order keeps a tag number meaning the
    ''' same member in both namespaces.
    ''' </summary>
    Public Enum pdiscan_tags
        
        PDISCAN_TAG_ENUM_LBOUND
        
        PDISCAN_TAG_SUPPORTED_TAGS
        
        PDISCAN_TAG_SCANNER_NAME
        
        PDISCAN_TAG_RESOLUTION
        
        PDISCAN_TAG_PAPER_SOURCE
        
        PDISCAN_TAG_DUPLEX
        
        PDISCAN_TAG_COLOR_DEPTH
        
        PDISCAN_TAG_ORIENTATION
        
        PDISCAN_TAG_PAGE_SIZE
        
        PDISCAN_TAG_CONTRAST_PANEL
        
        PDISCAN_TAG_CONTRAST_FRONT
        
        PDISCAN_TAG_CONTRAST_BACK
        
        PDISCAN_TAG_BRIGHTNESS_PANEL
        
        PDISCAN_TAG_BRIGHTNESS_FRONT
        
        PDISCAN_TAG_BRIGHTNESS_BACK
        
        PDISCAN_TAG_ENDORSING
        
        PDISCAN_TAG_IMPRINTING
        
        PDISCAN_TAG_IMPRINTER_VERTICAL_OFFSET
        
        PDISCAN_TAG_IMPRINTER_HORIZONTAL_OFFSET
        
        PDISCAN_TAG_DESKEW
        
        PDISCAN_TAG_AUTOCROP
        
        PDISCAN_TAG_READ_MICR_LINE
        
        PDISCAN_TAG_MICR_TYPE
        
        PDISCAN_TAG_MICR_RESULTS
        
        PDISCAN_TAG_DETECT_DOUBLE_FEEDS
        
        PDISCAN_TAG_DOUBLE_FEED_SENSITIVITY
        
        PDISCAN_TAG_DOCUMENT_READ_LENGTH
        
        PDISCAN_TAG_IMPRINTER_HORIZONTAL_OFFSET_BASE
        
        PDISCAN_TAG_IMPRINTER_TEXT_ORIENTATION
        
        PDISCAN_TAG_AUTO_EJECT
        
        PDISCAN_TAG_PICKON_COMMAND
        
        PDISCAN_TAG_HALFSPEED_ON
        
        PDISCAN_TAG_SCAN_DELAY
        
        PDISCAN_TAG_PAGESIZE
        
        PDISCAN_TAG_IMAGE_TEMP_PATH
        
        PDISCAN_TAG_ENUM_UBOUND
    End Enum
End Namespace
