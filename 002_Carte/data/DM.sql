-- DM: mail history per customer; used by Module1.10 (DM履歴表示/IncDM/次回ＤＭ発行日)
CREATE TABLE [T_DM] (
    [番号] int PRIMARY KEY, [日付1] nvarchar(30), [日付2] nvarchar(30), [日付3] nvarchar(30), [日付4] nvarchar(30),
    [日付5] nvarchar(30), [日付6] nvarchar(30), [日付7] nvarchar(30), [日付8] nvarchar(30), [日付9] nvarchar(30),
    [日付10] nvarchar(30), [種別1] nvarchar(20), [種別2] nvarchar(20), [種別3] nvarchar(20), [種別4] nvarchar(20),
    [種別5] nvarchar(20), [種別6] nvarchar(20), [種別7] nvarchar(20), [種別8] nvarchar(20), [種別9] nvarchar(20),
    [種別10] nvarchar(20)
)
GO
