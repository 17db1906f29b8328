Public Class DataLayerTests
    <Fact>
    Public Sub LookupThatFindsNothing()
        NewDatabase()
        Assert.Equal("", modFuncts.dbLookup("[StudyTopics]", "[TopicTitle]", "[TopicId] = 99"))
        Assert.Equal(-1, modFuncts.dbLookupLng("[StudyTopics]", "[TopicId]", "[TopicTitle] = 'none such'"))
        Assert.Null(modFuncts.DBGetRow("[StudyTopics]", "[TopicId] = 99"))
    End Sub
End Class
