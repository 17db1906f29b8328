-- The myBibleStudyData database: each table the program reads or writes, and the rows it presumes.
-- The program runs this script when the database file named in app.config does not exist yet.
CREATE TABLE [Members] ([MemberId] INTEGER PRIMARY KEY, [UserName] NVARCHAR(50) NOT NULL DEFAULT '',
    [UserPassword] NVARCHAR(50) NOT NULL DEFAULT '', [AccessLevel] TINYINT NOT NULL DEFAULT 0,
    [PageBackgroundColor] NVARCHAR(30) NOT NULL DEFAULT '', [ControlBackgroundColor] NVARCHAR(30) NOT NULL DEFAULT '',
    [UpdateDocSpecsOnExit] TINYINT NOT NULL DEFAULT 0, [BibleStudyActive] TINYINT NOT NULL DEFAULT 0,
    [EditDocWinSize] NVARCHAR(30) NOT NULL DEFAULT '');
CREATE TABLE [AppTableIds] ([PKeyId] INT PRIMARY KEY, [DocId] INT NOT NULL DEFAULT 0, [BkmkId] INT NOT NULL DEFAULT 0,
    [LinkIds] INT NOT NULL DEFAULT 0, [ProjId] INT NOT NULL DEFAULT 0, [TaskId] INT NOT NULL DEFAULT 0,
    [TopicId] INT NOT NULL DEFAULT 0, [SubtopicId] INT NOT NULL DEFAULT 0);
CREATE TABLE [DocBkmkIds] ([DocId] INT PRIMARY KEY, [LastBkmkId] INT NOT NULL DEFAULT 0);
CREATE TABLE [StudyTopics] ([TopicId] INT PRIMARY KEY, [TopicTitle] NVARCHAR(100) NOT NULL DEFAULT '',
    [MemberId] INT NOT NULL DEFAULT 0);
CREATE TABLE [StudySubtopics] ([TopicId] INT NOT NULL, [SubtopicId] INT NOT NULL,
    [SubtopicTitle] NVARCHAR(100) NOT NULL DEFAULT '', PRIMARY KEY ([TopicId], [SubtopicId]));
CREATE TABLE [StudyProjs] ([ProjId] INT PRIMARY KEY, [ProjName] NVARCHAR(100) NOT NULL DEFAULT '',
    [ProjDesc] NVARCHAR(255) NOT NULL DEFAULT '', [ProjObjective] NVARCHAR(255) NOT NULL DEFAULT '',
    [ProjStartDt] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, [ProjEndDt] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [ProjNotes] NTEXT NOT NULL DEFAULT '', [ProjStatus] NVARCHAR(20) NOT NULL DEFAULT 'Not Started',
    [ProjPriority] NVARCHAR(20) NOT NULL DEFAULT 'Medium', [MemberId] INT NOT NULL DEFAULT 0);
CREATE TABLE [StudyTasks] ([ProjId] INT NOT NULL, [TaskId] INT NOT NULL, [TaskName] NVARCHAR(100) NOT NULL DEFAULT '',
    [TaskDescr] NVARCHAR(255) NOT NULL DEFAULT '', [TaskStartDt] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [TaskEndDt] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, [TaskStatus] NVARCHAR(20) NOT NULL DEFAULT 'Not Started',
    [TaskPriority] NVARCHAR(20) NOT NULL DEFAULT 'Medium', [TaskNotes] NTEXT NOT NULL DEFAULT '',
    [MemberId] INT NOT NULL DEFAULT 0, PRIMARY KEY ([ProjId], [TaskId]));
CREATE TABLE [StudyDocs] ([DocId] INT PRIMARY KEY, [DocName] NVARCHAR(100) NOT NULL DEFAULT '',
    [DocDescr] NVARCHAR(100) NOT NULL DEFAULT '', [DocBibleRefs] NVARCHAR(512) NOT NULL DEFAULT '',
    [DocKeywords] NVARCHAR(512) NOT NULL DEFAULT '', [ProjId] INT NOT NULL DEFAULT 0, [SubtopicId] INT NOT NULL DEFAULT 0,
    [TaskId] INT NOT NULL DEFAULT 0, [TopicId] INT NOT NULL DEFAULT 0, [DocVersion] INT NOT NULL DEFAULT 0,
    [MemberId] INT NOT NULL DEFAULT 0);
CREATE TABLE [StudyBkmks] ([PKeyId] INT PRIMARY KEY, [DocId] INT NOT NULL DEFAULT 0, [BkmkId] INT NOT NULL DEFAULT 0,
    [BkmkName] NVARCHAR(100) NOT NULL DEFAULT '', [BkmkDescr] NVARCHAR(255) NOT NULL DEFAULT '',
    [TopicId] INT NOT NULL DEFAULT 0, [SubtopicId] INT NOT NULL DEFAULT 0, [MemberId] INT NOT NULL DEFAULT 0);
CREATE TABLE [StudyDocLinks] ([PKeyId] INT PRIMARY KEY, [LinkDocId] INT NOT NULL DEFAULT 0,
    [AnchorDocId] INT NOT NULL DEFAULT 0, [JoinId] INT NOT NULL DEFAULT 0, [AnchorBkmkId] INT NOT NULL DEFAULT 0,
    [AnchorBkmkName] NVARCHAR(100) NOT NULL DEFAULT '', [LinkBkmkId] INT NOT NULL DEFAULT 0);

INSERT INTO [Members] ([MemberId], [UserName], [AccessLevel]) VALUES (1, 'Member', 1);
INSERT INTO [AppTableIds] ([PKeyId], [TopicId]) VALUES (1, 1);
INSERT INTO [StudyTopics] ([TopicId], [TopicTitle], [MemberId]) VALUES (0, 'NONE', 1);
INSERT INTO [StudyTopics] ([TopicId], [TopicTitle], [MemberId]) VALUES (1, 'MBIM Doctrines of Faith', 1);
INSERT INTO [StudySubtopics] ([TopicId], [SubtopicId], [SubtopicTitle]) VALUES (0, 0, 'NONE');
INSERT INTO [StudyProjs] ([ProjId], [ProjName], [MemberId]) VALUES (0, 'NONE', 1);
INSERT INTO [StudyTasks] ([ProjId], [TaskId], [TaskName], [MemberId]) VALUES (0, 0, 'NONE', 1);
