Imports System.Runtime.InteropServices

Module CP210x

    ' ----------------------------------------------
    ' Definições de constantes, enums e types
    ' ----------------------------------------------

    ' CP2108 Header File
    ' Note: This file assumes Windows data types are 
    ' Little Endian which is the case on X86 and beyond

    Public Const CP210x_CP2108_VERSION As Integer = &H08

    ' CP210xRuntime library calls return CP210x_STATUS. 

    ' The following definitions are for CP210x_STATUS
    Public Const CP210x_SUCCESS As Integer = &H0
    ''' <summary>
    ''' Not-found is &amp;HFF, outside the 1 to 9 run of the other codes, and &amp;H7 is not
    ''' defined, so compare against these names rather than a numeric range.
    ''' </summary>
    Public Const CP210x_DEVICE_NOT_FOUND As Integer = &HFF
    Public Const CP210x_INVALID_HANDLE As Integer = &H1
    Public Const CP210x_INVALID_PARAMETER As Integer = &H2
    Public Const CP210x_DEVICE_IO_FAILED As Integer = &H3
    Public Const CP210x_FUNCTION_NOT_SUPPORTED As Integer = &H4
    Public Const CP210x_GLOBAL_DATA_ERROR As Integer = &H5
    Public Const CP210x_FILE_ERROR As Integer = &H6 ' NOTE: To distinguish 
    ' between file versions, use CP210xman.dll or CP210xman.lib
    Public Const CP210x_COMMAND_FAILED As Integer = &H8
    Public Const CP210x_INVALID_ACCESS_TYPE As Integer = &H9

    ''' <summary>
    ''' The latch comes back as 16 bits, one for each of GPIO_0 to GPIO_15 in LatchValues.
    ''' </summary>
    Declare Function CP210xRT_ReadLatch Lib "CP210xRuntime.dll" (ByVal Handle As UInt16, ByRef Latch As UInt16) As Integer
    ''' <summary>
    ''' Mask and latch are 16 bits, like the latch read back, so any of GPIO_0 to GPIO_15 fits.
    ''' </summary>
    Declare Function CP210xRT_WriteLatch Lib "CP210xRuntime.dll" (ByVal Handle As Integer, ByVal lpbMask As UInt16, ByVal lpbLatch As UInt16) As Integer
    Declare Function CP210xRT_GetPartNumber Lib "CP210xRuntime.dll" (ByVal Handle As UInt16, ByRef lpbPartNum As Byte) As Integer

    ' #defines use bytes to represent each value.
    ' #defines can be changed to enums since all enums
    ' are represented as integers, and our values are small.

    Friend Enum LatchValues As Integer
        ''' <summary>
        ''' Each pin is one bit, so pins combine with Or into one mask, e.g. GPIO_0 Or GPIO_3 =
        ''' &amp;H9.
        ''' </summary>
        CP210x_GPIO_0 = &H1
        CP210x_GPIO_1 = &H2
        CP210x_GPIO_2 = &H4
        CP210x_GPIO_3 = &H8
        CP210x_GPIO_4 = &H10
        CP210x_GPIO_5 = &H20
        CP210x_GPIO_6 = &H40
        CP210x_GPIO_7 = &H80
        CP210x_GPIO_8 = &H100
        CP210x_GPIO_9 = &H200
        CP210x_GPIO_10 = &H400
        CP210x_GPIO_11 = &H800
        CP210x_GPIO_12 = &H1000
        CP210x_GPIO_13 = &H2000
        CP210x_GPIO_14 = &H4000
        CP210x_GPIO_15 = &H8000
    End Enum

    ' #defines to specify the return format for 
    ' The "GetDeviceSerialNumber", "GetDeviceDescriptor"
    ' and "GetDeviceInterfaceString" APIs

    Public Const CP210x_RETURN_SERIAL_NUMBER As Integer = &H0
    Public Const CP210x_RETURN_DESCRIPTION As Integer = &H1
    Public Const CP210x_RETURN_FULL_PATH As Integer = &H2

    ''' <summary>
    ''' With VBByRefStr the native side writes into the string's existing buffer, so size it before
    ''' the call; the length is a Byte, capping it at 255.
    ''' </summary>
    Declare Function CP210xRT_GetDeviceSerialNumber Lib "CP210xRuntime.dll" (ByVal cyHandle As UInt16, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpSerialNumber As String, ByRef lpbLength As Byte, ByVal bConvertToASCII As Boolean) As Integer
    Declare Function CP210xRT_GetDeviceProductString Lib "CP210xRuntime.dll" (ByVal cyHandle As UInt16, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpProduct As String, ByRef lpbLength As Byte, ByVal bConvertToASCII As Boolean) As Integer
    Declare Function CP210xRT_GetDeviceInterfaceString Lib "CP210xRuntime.dll" (ByVal cyHandle As UInt16, ByRef lpInterfacenumber As Byte, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpInterfaceString As String, ByRef lpbLength As Byte, ByVal bConvertToASCII As Boolean) As Integer

End Module
