-- Question-bank database (DATA\<题库名>.MDF, e.g. 数学题库.MDF; every bank has these tables) of the Windows Forms client, with the one login user a fresh bank needs.

CREATE TABLE [NEJ] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [科目] varchar(12),
    [年级] varchar(12)
);

CREATE TABLE [KM] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [科目] varchar(12),
    [年级] varchar(12),
    [章节] varchar(50)
);

CREATE TABLE [KIMJX] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [科目] varchar(12),
    [年级] varchar(12),
    [章节] varchar(50),
    [单元] varchar(50)
);

CREATE TABLE [TS] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [科目] varchar(12),
    [题型] varchar(50)
);

CREATE TABLE [TQ] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [科目] varchar(12),
    [年级] varchar(12),
    [章节] varchar(50),
    [单元] varchar(50),
    [题目类型] varchar(50),
    [题目号码] int,
    [题目难度] varchar(50),
    [题目信度] float,
    [题目效度] float,
    [用题时间] datetime,
    [用题次数] int,
    [输入时间] datetime,
    [题目内容] image,
    [题目答案] image
);

CREATE TABLE [JX] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [科目] varchar(12),
    [年级] varchar(12),
    [章节] varchar(50),
    [单元] varchar(50),
    [课时] varchar(12),
    [课时号码] int,
    [教学目的] text,
    [教学重点] text,
    [教学难点] text,
    [课题名称] varchar(50),
    [内容] image
);

CREATE TABLE [JX_TQ] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [JXID] int,
    [TQID] int
);

CREATE TABLE [USEM] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [NAME] varchar(50),
    [PASSE] varchar(50),
    [USECHECK] bit
);

CREATE TABLE [考试类型] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [考试级别] char(12)
);

CREATE TABLE [试卷] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [试卷名称] char(50),
    [考试类型] char(12),
    [试卷难度] varchar(50),
    [试卷总分] float,
    [年级] char(12),
    [科目] char(12)
);

CREATE TABLE [大题描述] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [试卷id] int,
    [题目说明] char(50),
    [题目类型] char(50),
    [题目数量] int,
    [大题分数] float,
    [可选题数] int,
    [年级] char(12)
);

CREATE TABLE [试题库] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [试卷名称] char(50),
    [考试级别] char(12),
    [试卷id] int,
    [试题id] int,
    [题库ID] int,
    [科目] char(12),
    [年级] char(12),
    [章节] char(50),
    [单元] char(50),
    [题目类型] char(50),
    [题目难度] char(50),
    [题目信度] float,
    [题目效度] float
);

CREATE TABLE [GSD] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [年级] varchar(12),
    [科目] varchar(12),
    [章节] varchar(50),
    [单元] varchar(50)
);

CREATE TABLE [JKS] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [课时] varchar(12),
    [科目] varchar(12),
    [课时号码] int
);

CREATE TABLE [XGFS] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [科目] varchar(12),
    [内容] text,
    [标题] varchar(50)
);

CREATE TABLE [XGSW] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [科目] varchar(12),
    [年级] varchar(12),
    [论文标题] varchar(50),
    [论文作者] varchar(50),
    [获奖级别] varchar(50),
    [获奖等级] varchar(50),
    [论文内容] text,
    [备注] text,
    [发表时间] varchar(10)
);

INSERT INTO [USEM] ([NAME], [PASSE], [USECHECK]) VALUES ('admin', 'admin', 1);
