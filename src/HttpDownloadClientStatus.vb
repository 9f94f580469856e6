''' <summary>
''' Status of RemoteFile on the server
''' <remarks>
''' Comments, at the moment, we don't need this actually,
''' in our case, "Checked" is the same with "Idle"
''' we really don't need this, we can simply check total bytes
''' to evaluate if the file already on the server or not
''' </remarks>
''' </summary>
Public Enum HttpDownloadClientStatus
    ''' <summary>
    ''' Idle (Not Checked)
    ''' </summary>
    Idle
    ''' <summary>
    ''' RemoteFile information already captured
    ''' </summary>
    Checked
    ''' <summary>
    ''' In progress
    ''' </summary>
    Downloading
    ''' <summary>
    ''' About to be paused by user, but not yet paused
    ''' </summary>
    Pausing
    ''' <summary>
    ''' Paused
    ''' </summary>
    Paused
    ''' <summary>
    ''' About to be canceled by user, but still running
    ''' </summary>
    Canceling
    ''' <summary>
    ''' Canceled
    ''' </summary>
    Canceled
    ''' <summary>
    ''' Completed and saved total bytes saved in file
    ''' </summary>
    Completed
End Enum
