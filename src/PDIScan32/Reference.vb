' Integer enumerations name the PDIScan error codes, range constants and setting tags, plus value
' sets for duplex mode, paper source, page type, page size, process type and raw-mode message
' type. Most enums bracket their members with ENUM_LBOUND and ENUM_UBOUND sentinels, so a value is
' in range when it lies strictly between the two. Members are numbered implicitly in declaration
' order, so inserting or reordering a line renumbers every later member.
Option Strict On
Option Explicit On

Namespace PDIScan32
    
    ''' <summary>
    ''' Starting at -1 puts PDISCAN_ERR_NONE at 0, and the rest count upward: INTERNAL is 1,
    ''' PAPER_JAM 14, THREAD_FATAL 20 and the UBOUND sentinel 21. Under Option Strict On an Integer
    ''' status needs CType before it can be stored in this type, while converting the enum to
    ''' Integer is implicit.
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
    
    ''' <summary>
    ''' This is the only enum here whose values are all explicit and negative (-3, -2, -1). Every
    ''' other enum numbers its real members from 0 or 1 upward, so these constants never equal a
    ''' member lying between the sentinels.
    ''' </summary>
    Public Enum pdiscan_ranges
        
        PD_RANGE_CONSTANT_MIN = -3
        
        PD_RANGE_CONSTANT_MAX = -2
        
        PD_RANGE_CONSTANT_STEP = -1
    End Enum
    
    ''' <summary>
    ''' LBOUND is 0, so SUPPORTED_TAGS is 1, IMAGE_TEMP_PATH is 34 and UBOUND is 35. PAGE_SIZE (8)
    ''' and PAGESIZE (33) are distinct members with distinct values, and using one in place of the
    ''' other selects a different tag.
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
    
    Public Enum pd_scrambled_duplex_mode
        
        PD_SCRAMBLED_ENUM_LBOUND
        
        PD_SCRAMBLED_FRONT_ONLY
        
        PD_SCRAMBLED_BACK_ONLY
        
        PD_SCRAMBLED_BOTH
        
        PD_SCRAMBLED_ENUM_UBOUND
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
    ''' A0 to A6 take values 1 to 7 and B0 to B6 take 8 to 14. LETTER is 15 and the list runs
    ''' through MAXIMUM_SIZE at 22, with UBOUND at 23. The plain B member at 18 is separate from the
    ''' B0 to B6 series.
    ''' </summary>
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
    
    ''' <summary>
    ''' PD_ERROR_CODE is 3 and lies inside the bounds next to OMR (1) and BARCODE (2), so a range
    ''' check alone does not set it apart from the process kinds. pd_page_types places
    ''' PD_BARCODE_READER at 3 in the same way.
    ''' </summary>
    Public Enum pd_process_types
        
        PD_PROCESS_ENUM_LBOUND
        
        PD_PROCESS_OMR
        
        PD_PROCESS_BARCODE
        
        PD_ERROR_CODE
        
        PD_PROCESS_ENUM_UBOUND
    End Enum
    
    ''' <summary>
    ''' These enums are distinct types from the identically named ones in PDIScan64. Moving a value
    ''' between the two namespaces needs an explicit cast, even though the member lists match.
    ''' </summary>
    Public Enum pd_raw_mode_message_types
        
        PD_RAW_MODE_MESSAGE_TYPE_ENUM_LBOUND
        
        PD_RAW_MODE_MESSAGE_TYPE_GENERAL
        
        PD_RAW_MODE_MESSAGE_TYPE_IMAGE
        
        PD_RAW_MODE_MESSAGE_TYPE_ERROR
        
        PD_RAW_MODE_MESSAGE_TYPE_ENUM_UBOUND
    End Enum
End Namespace
