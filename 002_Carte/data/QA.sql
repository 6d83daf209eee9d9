-- QA: questionnaire answers per customer; used by DataQA (Q保存, A保存) and Module1.9
CREATE TABLE [T_QA] (
    [番号] int PRIMARY KEY, [Q1] nvarchar(max), [Q2] nvarchar(max), [Q3] nvarchar(max), [Q4] nvarchar(max),
    [Q5] nvarchar(max), [Q6] nvarchar(max), [Q7] nvarchar(max), [Q8] nvarchar(max), [Q9] nvarchar(max),
    [Q10] nvarchar(max), [A1] nvarchar(max), [A2] nvarchar(max), [A3] nvarchar(max), [A4] nvarchar(max),
    [A5] nvarchar(max), [A6] nvarchar(max), [A7] nvarchar(max), [A8] nvarchar(max), [A9] nvarchar(max),
    [A10] nvarchar(max)
)
GO
