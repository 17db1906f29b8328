''' <summary>
''' Shared state of the running program. The start sets the settings from app.config and the
''' signed-in member; the dialogs set the results that their caller reads.
''' </summary>
Public Class clsAppInit
    Public Shared Property SqlConnectionString As String = ""
    Public Shared Property MemberId As Integer
    ''' <summary>
    ''' 1 is full rights: every member's topics, projects and tasks, and the MBIM topics.
    ''' </summary>
    Public Shared Property MemberRights As Integer
    Public Shared Property UserName As String = ""
    ''' <summary>
    ''' Folder of the documents, one folder per topic under it; ends with "\".
    ''' </summary>
    Public Shared Property DocFolder As String = ""
    Public Shared Property DocVersion As Integer
    ''' <summary>
    ''' Above 0 the project and task notes are rich text.
    ''' </summary>
    Public Shared Property AppVersionLevel As Integer
    ''' <summary>
    ''' True lets documents be assigned to MBIM topics.
    ''' </summary>
    Public Shared Property EditSysDocs As Boolean
    Public Shared Property LastFormProcessResult As Integer
    Public Shared Property ViewDocBkmkId As Integer
    Public Shared Property EditDocId As Int64
    Public Shared Property DocFilename As String = ""
End Class
