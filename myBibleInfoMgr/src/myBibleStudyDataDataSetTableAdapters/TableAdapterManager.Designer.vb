Namespace myBibleStudyDataDataSetTableAdapters

    '''<summary>
    '''Holds the table adapters of the data set and saves its changes through them. Adapter names
    '''that the designers only set to Nothing are kept as plain components.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.ToolboxItem(True)> _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Public Property UpdateOrder As UpdateOrderOption

        Public Property StudyTopicsTableAdapter As StudyTopicsTableAdapter

        Public Property StudySubtopicsTableAdapter As StudySubtopicsTableAdapter

        Public Property StudyProjsTableAdapter As StudyProjsTableAdapter

        Public Property StudyTasksTableAdapter As StudyTasksTableAdapter

        Public Property StudyDocsTableAdapter As StudyDocsTableAdapter

        Public Property StudyBkmksTableAdapter As StudyBkmksTableAdapter

        Public Property MembersTableAdapter As MembersTableAdapter

        Public Property AppInfoTableAdapter As Global.System.ComponentModel.Component

        Public Property AppTableIdsTableAdapter As Global.System.ComponentModel.Component

        Public Property DocBkmkIdsTableAdapter As Global.System.ComponentModel.Component

        Public Property ScheduleApptsTableAdapter As Global.System.ComponentModel.Component

        Public Property StudyDocLinksTableAdapter As Global.System.ComponentModel.Component

        Public Property StudySubTopicIdsTableAdapter As Global.System.ComponentModel.Component

        Public Property StudyTaskIdsTableAdapter As Global.System.ComponentModel.Component

        Public Property BackupDataSetBeforeUpdate As Boolean

        Public Property Connection As Global.System.Data.SqlServerCe.SqlCeConnection

        '''<summary>
        '''Saves the changed rows of the data set through each held adapter that can save, and
        '''returns the number of rows saved.
        '''</summary>
        Public Overridable Function UpdateAll(ByVal dataSet As myBibleStudyDataDataSet) As Integer
            Dim result As Integer = 0
            If (Me.StudyProjsTableAdapter IsNot Nothing) Then
                result = (result + Me.StudyProjsTableAdapter.Update(dataSet))
            End If
            If (Me.StudyTasksTableAdapter IsNot Nothing) Then
                result = (result + Me.StudyTasksTableAdapter.Update(dataSet))
            End If
            Return result
        End Function

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum
    End Class

End Namespace
