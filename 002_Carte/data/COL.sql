-- COL: colour history, one table per slot 1..6; used by Module1.8 (カラーデータ表示) and Module1.18 (カラー保存)
CREATE TABLE [T_COL1] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当1] nvarchar(50), [スタイル] nvarchar(100), [技術1] nvarchar(100),
    [技術2] nvarchar(100), [薬液1] nvarchar(100), [薬液2] nvarchar(100), [薬液3] nvarchar(100), [薬液4] nvarchar(100),
    [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100), [薬液8] nvarchar(100), [薬液量1] int,
    [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int, [薬液量8] int, [タイム1] nvarchar(50),
    [タイム2] nvarchar(50), [メモ] nvarchar(max), [S項目] nvarchar(50), [G項目1] nvarchar(50), [G項目2] nvarchar(50),
    [S金額] int, [G金額1] int, [G金額2] int
)
GO
CREATE TABLE [T_COL2] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当1] nvarchar(50), [スタイル] nvarchar(100), [技術1] nvarchar(100),
    [技術2] nvarchar(100), [薬液1] nvarchar(100), [薬液2] nvarchar(100), [薬液3] nvarchar(100), [薬液4] nvarchar(100),
    [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100), [薬液8] nvarchar(100), [薬液量1] int,
    [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int, [薬液量8] int, [タイム1] nvarchar(50),
    [タイム2] nvarchar(50), [メモ] nvarchar(max), [S項目] nvarchar(50), [G項目1] nvarchar(50), [G項目2] nvarchar(50),
    [S金額] int, [G金額1] int, [G金額2] int
)
GO
CREATE TABLE [T_COL3] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当1] nvarchar(50), [スタイル] nvarchar(100), [技術1] nvarchar(100),
    [技術2] nvarchar(100), [薬液1] nvarchar(100), [薬液2] nvarchar(100), [薬液3] nvarchar(100), [薬液4] nvarchar(100),
    [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100), [薬液8] nvarchar(100), [薬液量1] int,
    [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int, [薬液量8] int, [タイム1] nvarchar(50),
    [タイム2] nvarchar(50), [メモ] nvarchar(max), [S項目] nvarchar(50), [G項目1] nvarchar(50), [G項目2] nvarchar(50),
    [S金額] int, [G金額1] int, [G金額2] int
)
GO
CREATE TABLE [T_COL4] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当1] nvarchar(50), [スタイル] nvarchar(100), [技術1] nvarchar(100),
    [技術2] nvarchar(100), [薬液1] nvarchar(100), [薬液2] nvarchar(100), [薬液3] nvarchar(100), [薬液4] nvarchar(100),
    [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100), [薬液8] nvarchar(100), [薬液量1] int,
    [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int, [薬液量8] int, [タイム1] nvarchar(50),
    [タイム2] nvarchar(50), [メモ] nvarchar(max), [S項目] nvarchar(50), [G項目1] nvarchar(50), [G項目2] nvarchar(50),
    [S金額] int, [G金額1] int, [G金額2] int
)
GO
CREATE TABLE [T_COL5] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当1] nvarchar(50), [スタイル] nvarchar(100), [技術1] nvarchar(100),
    [技術2] nvarchar(100), [薬液1] nvarchar(100), [薬液2] nvarchar(100), [薬液3] nvarchar(100), [薬液4] nvarchar(100),
    [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100), [薬液8] nvarchar(100), [薬液量1] int,
    [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int, [薬液量8] int, [タイム1] nvarchar(50),
    [タイム2] nvarchar(50), [メモ] nvarchar(max), [S項目] nvarchar(50), [G項目1] nvarchar(50), [G項目2] nvarchar(50),
    [S金額] int, [G金額1] int, [G金額2] int
)
GO
CREATE TABLE [T_COL6] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当1] nvarchar(50), [スタイル] nvarchar(100), [技術1] nvarchar(100),
    [技術2] nvarchar(100), [薬液1] nvarchar(100), [薬液2] nvarchar(100), [薬液3] nvarchar(100), [薬液4] nvarchar(100),
    [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100), [薬液8] nvarchar(100), [薬液量1] int,
    [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int, [薬液量8] int, [タイム1] nvarchar(50),
    [タイム2] nvarchar(50), [メモ] nvarchar(max), [S項目] nvarchar(50), [G項目1] nvarchar(50), [G項目2] nvarchar(50),
    [S金額] int, [G金額1] int, [G金額2] int
)
GO
