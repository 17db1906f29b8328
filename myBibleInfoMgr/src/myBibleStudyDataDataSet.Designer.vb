''' <summary>
''' Typed data set of the tables that the forms bind to. Each table has its columns from
''' construction, so combo boxes and text boxes can bind to them before any Fill.
''' </summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class myBibleStudyDataDataSet
    Inherits Global.System.Data.DataSet

    Public ReadOnly Property StudyTopics As New StudyTopicsDataTable
    Public ReadOnly Property StudySubtopics As New StudySubtopicsDataTable
    Public ReadOnly Property StudyProjs As New StudyProjsDataTable
    Public ReadOnly Property StudyTasks As New StudyTasksDataTable
    Public ReadOnly Property StudyDocs As New StudyDocsDataTable
    Public ReadOnly Property StudyBkmks As New StudyBkmksDataTable

    Public Sub New()
        MyBase.New()
        Me.Tables.AddRange(New Global.System.Data.DataTable() {StudyTopics, StudySubtopics, StudyProjs, StudyTasks, StudyDocs, StudyBkmks})
    End Sub

    Public Class StudyTopicsDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("StudyTopics")
            Me.Columns.Add("TopicId", GetType(Integer))
            Me.Columns.Add("TopicTitle", GetType(String))
            Me.Columns.Add("MemberId", GetType(Integer))
        End Sub
    End Class

    Public Class StudySubtopicsDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("StudySubtopics")
            Me.Columns.Add("TopicId", GetType(Integer))
            Me.Columns.Add("SubtopicId", GetType(Integer))
            Me.Columns.Add("SubtopicTitle", GetType(String))
        End Sub
    End Class

    Public Class StudyProjsDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("StudyProjs")
            Me.Columns.Add("ProjId", GetType(Integer))
            Me.Columns.Add("ProjName", GetType(String))
            Me.Columns.Add("ProjDesc", GetType(String))
            Me.Columns.Add("ProjObjective", GetType(String))
            Me.Columns.Add("ProjStartDt", GetType(Date))
            Me.Columns.Add("ProjEndDt", GetType(Date))
            Me.Columns.Add("ProjNotes", GetType(String))
            Me.Columns.Add("ProjStatus", GetType(String))
            Me.Columns.Add("ProjPriority", GetType(String))
            Me.Columns.Add("MemberId", GetType(Integer))
        End Sub
    End Class

    Public Class StudyTasksDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("StudyTasks")
            Me.Columns.Add("ProjId", GetType(Integer))
            Me.Columns.Add("TaskId", GetType(Integer))
            Me.Columns.Add("TaskName", GetType(String))
            Me.Columns.Add("TaskDescr", GetType(String))
            Me.Columns.Add("TaskStartDt", GetType(Date))
            Me.Columns.Add("TaskEndDt", GetType(Date))
            Me.Columns.Add("TaskStatus", GetType(String))
            Me.Columns.Add("TaskPriority", GetType(String))
            Me.Columns.Add("TaskNotes", GetType(String))
            Me.Columns.Add("MemberId", GetType(Integer))
        End Sub
    End Class

    Public Class StudyDocsDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("StudyDocs")
            Me.Columns.Add("DocId", GetType(Integer))
            Me.Columns.Add("DocName", GetType(String))
            Me.Columns.Add("DocDescr", GetType(String))
            Me.Columns.Add("DocBibleRefs", GetType(String))
            Me.Columns.Add("DocKeywords", GetType(String))
            Me.Columns.Add("ProjId", GetType(Integer))
            Me.Columns.Add("SubtopicId", GetType(Integer))
            Me.Columns.Add("TaskId", GetType(Integer))
            Me.Columns.Add("TopicId", GetType(Integer))
            Me.Columns.Add("DocVersion", GetType(Integer))
            Me.Columns.Add("MemberId", GetType(Integer))
        End Sub
    End Class

    Public Class StudyBkmksDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("StudyBkmks")
            Me.Columns.Add("PKeyId", GetType(Integer))
            Me.Columns.Add("DocId", GetType(Integer))
            Me.Columns.Add("BkmkId", GetType(Integer))
            Me.Columns.Add("BkmkName", GetType(String))
            Me.Columns.Add("BkmkDescr", GetType(String))
            Me.Columns.Add("TopicId", GetType(Integer))
            Me.Columns.Add("SubtopicId", GetType(Integer))
            Me.Columns.Add("MemberId", GetType(Integer))
        End Sub
    End Class

    Public Class MembersDataTable
        Inherits Global.System.Data.DataTable
        Public Sub New()
            MyBase.New("Members")
        End Sub
    End Class
End Class
