''' <summary>
''' Wait window of a new instrument connection. ToolStripStatusLabel2, the HID cable status, is
''' shown or hidden with the device type (MDIParent1 New, FormInfoConnect).
''' </summary>
Public Class FormWaitNewConnection

End Class
