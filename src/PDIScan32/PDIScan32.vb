' Declares integer code sets for a scanner interface: callback kinds, option choice kinds, colour
' depths, data types, eject directions, buffer formats, imprinter settings, orientations,
' diagnostic functions and MICR fonts. Every enum but the internal one brackets its real members
' with an ENUM_LBOUND of 0 and an ENUM_UBOUND one past the last, so a value is valid exactly when
' it lies strictly between the two. The enums share no state and need no call order.
Option Strict Off
Option Explicit On
Namespace PDIScan32

    ''' <summary>
    ''' Real callback kinds run from 1 to 8, so a range check is LBOUND &lt; value &lt; UBOUND.
    ''' </summary>
    Public Enum pd_callback_types
        PD_CALLBACK_TYPE_ENUM_LBOUND = 0
        PD_CALLBACK_TYPE_IMPRINTER_STRING = 1
        PD_CALLBACK_TYPE_PAGE_EJECT = 2
        PD_CALLBACK_TYPE_PAGE_END = 3
        PD_CALLBACK_TYPE_SCANNING_ERROR = 4
        PD_CALLBACK_TYPE_IMAGE_INFORMATION = 5
        PD_CALLBACK_TYPE_IMAGE_FILENAME = 6
        PD_CALLBACK_TYPE_CUSTOM_MESSAGE = 7
        PD_CALLBACK_TYPE_PROCESSED_DATA = 8
        ''' <summary>
        ''' UBOUND stays one above the last real member, so a new kind must go before it and push it
        ''' up by one.
        ''' </summary>
        PD_CALLBACK_TYPE_ENUM_UBOUND = 9
    End Enum

    Public Enum pd_choice_types
        PD_CHOICE_TYPE_ENUM_LBOUND = 0
        PD_CHOICE_TYPE_LIST = 1
        PD_CHOICE_TYPE_RANGE = 2
        PD_CHOICE_TYPE_UNRESTRICTED = 3
        PD_CHOICE_TYPE_ENUM_UBOUND = 4
    End Enum

    ''' <summary>
    ''' These are ordinal codes, not bit counts: 24-bit colour is 5, not 24, so a depth cannot be
    ''' read off the value.
    ''' </summary>
    Public Enum pd_color_depths
        PD_COLOR_DEPTH_ENUM_LBOUND = 0
        PD_COLOR_DEPTH_BITONAL = 1
        PD_COLOR_DEPTH_4_BIT_GRAYSCALE = 2
        PD_COLOR_DEPTH_8_BIT_GRAYSCALE = 3
        PD_COLOR_DEPTH_8_BIT_COLOR = 4
        PD_COLOR_DEPTH_24_BIT_COLOR = 5
        PD_COLOR_DEPTH_ENUM_UBOUND = 6
    End Enum

    Public Enum pd_data_types
        PD_DATA_TYPE_ENUM_LBOUND = 0
        PD_DATA_TYPE_LONG = 1
        PD_DATA_TYPE_STRING = 2
        PD_DATA_TYPE_BOOLEAN = 3
        PD_DATA_TYPE_ENUMERATION = 4
        PD_DATA_TYPE_ENUM_UBOUND = 5
    End Enum

    ''' <summary>
    ''' Valid directions are 1 through 4; WAIT and RESCAN are listed here beside the two physical
    ''' sides.
    ''' </summary>
    Public Enum pd_eject_directions
        PD_EJECT_DIRECTION_ENUM_LBOUND = 0
        PD_EJECT_DIRECTION_FRONT = 1
        PD_EJECT_DIRECTION_BACK = 2
        PD_EJECT_DIRECTION_WAIT = 3
        PD_EJECT_DIRECTION_RESCAN = 4
        PD_EJECT_DIRECTION_ENUM_UBOUND = 5
    End Enum

    Public Enum pd_buffer_types
        PD_BUFFER_ENUM_LBOUND = 0
        PD_BUFFER_ASCII = 1
        PD_BUFFER_BINARY = 2
        PD_BUFFER_ENUM_UBOUND = 3
    End Enum

    ''' <summary>
    ''' The angle is in the name, not the value: 0 degrees is code 1 and 270 degrees is code 4.
    ''' </summary>
    Public Enum pd_imprinter_text_orientations
        PD_IMPRINTER_TEXT_ORIENTATION_ENUM_LBOUND = 0
        PD_IMPRINTER_TEXT_ORIENTATION_0 = 1
        PD_IMPRINTER_TEXT_ORIENTATION_90 = 2
        PD_IMPRINTER_TEXT_ORIENTATION_180 = 3
        PD_IMPRINTER_TEXT_ORIENTATION_270 = 4
        PD_IMPRINTER_TEXT_ORIENTATION_ENUM_UBOUND = 5
    End Enum

    Public Enum pd_imprinter_horizontal_offset_bases
        PD_IMPRINTER_HORIZONTAL_OFFSET_BASE_ENUM_LBOUND = 0
        PD_IMPRINTER_HORIZONTAL_OFFSET_BASE_LEADING_EDGE = 1
        PD_IMPRINTER_HORIZONTAL_OFFSET_BASE_TRAILING_EDGE = 2
        PD_IMPRINTER_HORIZONTAL_OFFSET_BASE_ENUM_UBOUND = 3
    End Enum

    Public Enum pd_orientations
        PD_ORIENTATION_ENUM_LBOUND = 0
        PD_ORIENTATION_PORTRAIT = 1
        PD_ORIENTATION_LANDSCAPE = 2
        PD_ORIENTATION_ENUM_UBOUND = 3
    End Enum

    ''' <summary>
    ''' Diagnostic codes run from 1 to 25 with no gaps, so UBOUND is 26.
    ''' </summary>
    Public Enum pd_diagnostic_function_types
        PD_DIAG_FUNC_TYPE_ENUM_LBOUND = 0
        PD_DIAG_FUNC_TYPE_CONNECT_IN_RAW_MODE = 1
        PD_DIAG_FUNC_TYPE_SEND_RAW_MODE_MESSAGE = 2
        PD_DIAG_FUNC_TYPE_ERASE_FIRMWARE = 3
        PD_DIAG_FUNC_TYPE_UPLOAD_FIRMWARE_FROM_MEMORY = 4
        PD_DIAG_FUNC_TYPE_UPLOAD_FIRMWARE_FROM_FILE = 5
        PD_DIAG_FUNC_TYPE_GET_CALIBRATION_DATA = 6
        PD_DIAG_FUNC_TYPE_SET_CALIBRATION_DATA = 7
        PD_DIAG_FUNC_TYPE_CHANGE_DESCRAMBLING_STATE = 8
        PD_DIAG_FUNC_TYPE_CHANGE_CALIBRATION_STATE = 9
        PD_DIAG_FUNC_TYPE_DEALLOCATE_MEMORY_BUFFER = 10
        PD_DIAG_FUNC_TYPE_DESCRAMBLE_IMAGES = 11
        PD_DIAG_FUNC_TYPE_AUTOCROP_IMAGE = 12
        PD_DIAG_FUNC_TYPE_GET_SCANNER_STATUS = 13
        PD_DIAG_FUNC_TYPE_RESET_SCANNER = 14
        PD_DIAG_FUNC_TYPE_RESET_CPLD = 15
        PD_DIAG_FUNC_TYPE_CHANGE_LOGGING_STATE = 16
        PD_DIAG_FUNC_TYPE_PERFORM_IMAGE_CALIBRATION = 17
        PD_DIAG_FUNC_TYPE_PERFORM_SPEED_CALIBRATION = 18
        PD_DIAG_FUNC_TYPE_DESKEW_IMAGE = 19
        PD_DIAG_FUNC_TYPE_PERFORM_RAW_MODE_IMPRINTING = 20
        PD_DIAG_FUNC_TYPE_GET_SERIAL_NUMBER = 21
        PD_DIAG_FUNC_TYPE_SET_SERIAL_NUMBER = 22
        PD_DIAG_FUNC_TYPE_SET_BRIGHTNESS_AS_DEFAULT = 23
        PD_DIAG_FUNC_TYPE_EJECT_BACK = 24
        PD_DIAG_FUNC_TYPE_EJECT_FRONT = 25
        PD_DIAG_FUNC_TYPE_ENUM_UBOUND = 26
    End Enum

    ''' <summary>
    ''' This set has no LBOUND or UBOUND members, so the between-the-bounds check used for the other
    ''' enums cannot validate it.
    ''' </summary>
    Public Enum pd_internal_function_types
        ''' <summary>
        ''' Its value lies far outside the 0 to 26 span used by the diagnostic codes above, so the
        ''' two sets never share a number.
        ''' </summary>
        PD_INTERNAL_SET_THRESHOLD = 9847837
    End Enum

    ''' <summary>
    ''' Valid MICR types are 1 and 2 only, and 0 and 3 are the bounds.
    ''' </summary>
    Public Enum pd_micr_types
        PD_MICR_TYPE_ENUM_LBOUND = 0
        PD_MICR_TYPE_E13B = 1
        PD_MICR_TYPE_CMC7 = 2
        PD_MICR_TYPE_ENUM_UBOUND = 3
    End Enum

End Namespace
