' Stand-in for Silicon Labs' SLABHIDtoUART library (CP2110 USB HID-to-UART bridge, a Windows DLL): no such driver
' is here, so it finds no device, and every call on a device handle answers HID_UART_INVALID_HANDLE.

Public Module SLAB_CP2110

    Public Const HID_UART_SUCCESS As Integer = &H0
    Public Const HID_UART_READ_TIMED_OUT As Integer = &H12

    Public Enum HID_UART_STATUS As Integer
        HID_UART_SUCCESS = &H0
        HID_UART_DEVICE_NOT_FOUND = &H1
        HID_UART_INVALID_HANDLE = &H2
    End Enum

    Public Enum HID_UART_DATA_BITS As Byte
        HID_UART_EIGHT_DATA_BITS = &H3
    End Enum

    Public Enum HID_UART_PARITY As Byte
        HID_UART_PARITY_NO = &H0
    End Enum

    Public Enum HID_UART_STOP_BITS As Byte
        HID_UART_SHORT_STOP_BIT = &H0
    End Enum

    Public Enum HID_UART_FLOW_CONTROL As Byte
        HID_UART_NO_FLOW_CONTROL = &H0
    End Enum

    ' No device is attached: the count is 0 and no device number exists.
    Public Function HidUart_GetNumDevices(ByRef numDevices As UInteger, vid As UShort, pid As UShort) As Integer
        numDevices = 0
        Return HID_UART_STATUS.HID_UART_SUCCESS
    End Function

    Public Function HidUart_GetString(deviceNum As UInteger, vid As UShort, pid As UShort, deviceString As Byte(), options As UInteger) As Integer
        Return HID_UART_STATUS.HID_UART_DEVICE_NOT_FOUND
    End Function

    Public Function HidUart_Open(ByRef device As IntPtr, deviceNum As UInteger, vid As UShort, pid As UShort) As Integer
        device = IntPtr.Zero
        Return HID_UART_STATUS.HID_UART_DEVICE_NOT_FOUND
    End Function

    ' No handle is ever opened, so none is valid.
    Public Function HidUart_Close(device As IntPtr) As Integer
        Return HID_UART_STATUS.HID_UART_INVALID_HANDLE
    End Function

    Public Function HidUart_GetPartNumber(device As IntPtr, ByRef partNumber As Byte, ByRef version As Byte) As Integer
        Return HID_UART_STATUS.HID_UART_INVALID_HANDLE
    End Function

    Public Function HidUart_SetUartConfig(device As IntPtr, baudRate As UInteger, dataBits As Byte, parity As Byte, stopBits As Byte, flowControl As Byte) As Integer
        Return HID_UART_STATUS.HID_UART_INVALID_HANDLE
    End Function

    Public Function HidUart_GetUartConfig(device As IntPtr, ByRef baudRate As UInteger, ByRef dataBits As Byte, ByRef parity As Byte, ByRef stopBits As Byte, ByRef flowControl As Byte) As Integer
        Return HID_UART_STATUS.HID_UART_INVALID_HANDLE
    End Function

    Public Function HidUart_SetTimeouts(device As IntPtr, readTimeout As UInteger, writeTimeout As UInteger) As Integer
        Return HID_UART_STATUS.HID_UART_INVALID_HANDLE
    End Function

    Public Function HidUart_Read(device As IntPtr, buffer As Byte(), numBytesToRead As UInteger, ByRef numBytesRead As UInteger) As Integer
        numBytesRead = 0
        Return HID_UART_STATUS.HID_UART_INVALID_HANDLE
    End Function

    Public Function HidUart_Write(device As IntPtr, buffer As Byte(), numBytesToWrite As UInteger, ByRef numBytesWritten As UInteger) As Integer
        numBytesWritten = 0
        Return HID_UART_STATUS.HID_UART_INVALID_HANDLE
    End Function

End Module
