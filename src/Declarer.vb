' The state that the forms and the worker threads share: the start folder, the data file, the
' two threads, the licence found by the check, the on/off switch, the next and the current break,
' and the loaded language file.
Public Module Declarer
    Public startPath As String = String.Empty
    Public ss As New TSSFL.FileDB
    Public searcherThread As Threading.Thread
    Public executerThread As Threading.Thread

    ' Filled by VerifyLicense or OfflineVerify; an empty licenseType means the trial version.
    Public licCompany As String = String.Empty
    Public licUser As String = String.Empty
    Public licenseType As String = String.Empty
    Public licensedPCs As String = String.Empty
    Public licExpire As String = String.Empty
    ' Set once the licence check at start has ended, whatever its answer.
    Public verifiedKey As Boolean = False

    ' False while reminders are switched off.
    Public onOff As Boolean = True
    ' "HH:mm " followed by the prompt key of the next break, or "" when none is left today.
    Public nextBreak As String = String.Empty
    ' The break that the Break window shows: prompt|picture|duration|start time.
    Public currentBreak As String = String.Empty
    ' True while a Break window is open.
    Public executing As Boolean = False
    ' True while the searcher writes the queue.
    Public writingQueue As Boolean = False

    Public xd As New Xml.XmlDocument
    Public xeL As Xml.XmlElement

    Public str As String = String.Empty
End Module
