-- CUT: cut history (5 slots) per customer; used by Module1.15 (カットデータ表示) and Module1.17 (カット保存)
CREATE TABLE [T_CUT] (
    [番号] int PRIMARY KEY, [日付1] nvarchar(50), [日付2] nvarchar(50), [日付3] nvarchar(50), [日付4] nvarchar(50),
    [日付5] nvarchar(50), [担当1] nvarchar(50), [担当2] nvarchar(50), [担当3] nvarchar(50), [担当4] nvarchar(50),
    [担当5] nvarchar(50), [スタイル1] nvarchar(50), [スタイル2] nvarchar(50), [スタイル3] nvarchar(50),
    [スタイル4] nvarchar(50), [スタイル5] nvarchar(50), [項目1] nvarchar(50), [項目2] nvarchar(50), [項目3] nvarchar(50),
    [項目4] nvarchar(50), [項目5] nvarchar(50), [金額1] nvarchar(50), [金額2] nvarchar(50), [金額3] nvarchar(50),
    [金額4] nvarchar(50), [金額5] nvarchar(50), [メモ1] nvarchar(max), [メモ2] nvarchar(max), [メモ3] nvarchar(max),
    [メモ4] nvarchar(max), [メモ5] nvarchar(max)
)
GO
