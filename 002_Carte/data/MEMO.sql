-- MEMO: chart memos per customer; used by Module1.9 (メモ表示/保存)
CREATE TABLE [T_MEMO] (
    [番号] int PRIMARY KEY, [日付1] nvarchar(20), [日付2] nvarchar(20), [日付3] nvarchar(20), [日付4] nvarchar(20),
    [日付5] nvarchar(20), [日付6] nvarchar(20), [日付7] nvarchar(20), [日付8] nvarchar(20), [日付9] nvarchar(20),
    [日付10] nvarchar(20), [メモ1] nvarchar(max), [メモ2] nvarchar(max), [メモ3] nvarchar(max), [メモ4] nvarchar(max),
    [メモ5] nvarchar(max), [メモ6] nvarchar(max), [メモ7] nvarchar(max), [メモ8] nvarchar(max), [メモ9] nvarchar(max),
    [メモ10] nvarchar(max)
)
GO
