-- PERM: perm history, one table per slot 1..6; used by Module1.6 (パーマデータ表示) and Module1.17 (パーマ保存)
CREATE TABLE [T_PERM1] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当] nvarchar(50), [スタイル] nvarchar(100), [S項目] nvarchar(50),
    [S金額] int, [技術] nvarchar(100), [G項目] nvarchar(50), [G金額] int, [薬液1] nvarchar(100), [薬液2] nvarchar(100),
    [薬液3] nvarchar(100), [薬液4] nvarchar(100), [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100),
    [薬液8] nvarchar(100), [薬液量1] int, [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int,
    [薬液量8] int, [パート1] nvarchar(100), [パート2] nvarchar(100), [パート3] nvarchar(100), [パート4] nvarchar(100),
    [パート5] nvarchar(100), [パート6] nvarchar(100), [施術1] nvarchar(100), [施術2] nvarchar(100), [施術3] nvarchar(100),
    [施術4] nvarchar(100), [施術5] nvarchar(100), [施術6] nvarchar(100), [タイム] nvarchar(50), [メモ] nvarchar(max)
)
GO
CREATE TABLE [T_PERM2] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当] nvarchar(50), [スタイル] nvarchar(100), [S項目] nvarchar(50),
    [S金額] int, [技術] nvarchar(100), [G項目] nvarchar(50), [G金額] int, [薬液1] nvarchar(100), [薬液2] nvarchar(100),
    [薬液3] nvarchar(100), [薬液4] nvarchar(100), [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100),
    [薬液8] nvarchar(100), [薬液量1] int, [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int,
    [薬液量8] int, [パート1] nvarchar(100), [パート2] nvarchar(100), [パート3] nvarchar(100), [パート4] nvarchar(100),
    [パート5] nvarchar(100), [パート6] nvarchar(100), [施術1] nvarchar(100), [施術2] nvarchar(100), [施術3] nvarchar(100),
    [施術4] nvarchar(100), [施術5] nvarchar(100), [施術6] nvarchar(100), [タイム] nvarchar(50), [メモ] nvarchar(max)
)
GO
CREATE TABLE [T_PERM3] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当] nvarchar(50), [スタイル] nvarchar(100), [S項目] nvarchar(50),
    [S金額] int, [技術] nvarchar(100), [G項目] nvarchar(50), [G金額] int, [薬液1] nvarchar(100), [薬液2] nvarchar(100),
    [薬液3] nvarchar(100), [薬液4] nvarchar(100), [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100),
    [薬液8] nvarchar(100), [薬液量1] int, [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int,
    [薬液量8] int, [パート1] nvarchar(100), [パート2] nvarchar(100), [パート3] nvarchar(100), [パート4] nvarchar(100),
    [パート5] nvarchar(100), [パート6] nvarchar(100), [施術1] nvarchar(100), [施術2] nvarchar(100), [施術3] nvarchar(100),
    [施術4] nvarchar(100), [施術5] nvarchar(100), [施術6] nvarchar(100), [タイム] nvarchar(50), [メモ] nvarchar(max)
)
GO
CREATE TABLE [T_PERM4] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当] nvarchar(50), [スタイル] nvarchar(100), [S項目] nvarchar(50),
    [S金額] int, [技術] nvarchar(100), [G項目] nvarchar(50), [G金額] int, [薬液1] nvarchar(100), [薬液2] nvarchar(100),
    [薬液3] nvarchar(100), [薬液4] nvarchar(100), [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100),
    [薬液8] nvarchar(100), [薬液量1] int, [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int,
    [薬液量8] int, [パート1] nvarchar(100), [パート2] nvarchar(100), [パート3] nvarchar(100), [パート4] nvarchar(100),
    [パート5] nvarchar(100), [パート6] nvarchar(100), [施術1] nvarchar(100), [施術2] nvarchar(100), [施術3] nvarchar(100),
    [施術4] nvarchar(100), [施術5] nvarchar(100), [施術6] nvarchar(100), [タイム] nvarchar(50), [メモ] nvarchar(max)
)
GO
CREATE TABLE [T_PERM5] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当] nvarchar(50), [スタイル] nvarchar(100), [S項目] nvarchar(50),
    [S金額] int, [技術] nvarchar(100), [G項目] nvarchar(50), [G金額] int, [薬液1] nvarchar(100), [薬液2] nvarchar(100),
    [薬液3] nvarchar(100), [薬液4] nvarchar(100), [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100),
    [薬液8] nvarchar(100), [薬液量1] int, [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int,
    [薬液量8] int, [パート1] nvarchar(100), [パート2] nvarchar(100), [パート3] nvarchar(100), [パート4] nvarchar(100),
    [パート5] nvarchar(100), [パート6] nvarchar(100), [施術1] nvarchar(100), [施術2] nvarchar(100), [施術3] nvarchar(100),
    [施術4] nvarchar(100), [施術5] nvarchar(100), [施術6] nvarchar(100), [タイム] nvarchar(50), [メモ] nvarchar(max)
)
GO
CREATE TABLE [T_PERM6] (
    [番号] int PRIMARY KEY, [日付] nvarchar(20), [担当] nvarchar(50), [スタイル] nvarchar(100), [S項目] nvarchar(50),
    [S金額] int, [技術] nvarchar(100), [G項目] nvarchar(50), [G金額] int, [薬液1] nvarchar(100), [薬液2] nvarchar(100),
    [薬液3] nvarchar(100), [薬液4] nvarchar(100), [薬液5] nvarchar(100), [薬液6] nvarchar(100), [薬液7] nvarchar(100),
    [薬液8] nvarchar(100), [薬液量1] int, [薬液量2] int, [薬液量3] int, [薬液量4] int, [薬液量5] int, [薬液量6] int, [薬液量7] int,
    [薬液量8] int, [パート1] nvarchar(100), [パート2] nvarchar(100), [パート3] nvarchar(100), [パート4] nvarchar(100),
    [パート5] nvarchar(100), [パート6] nvarchar(100), [施術1] nvarchar(100), [施術2] nvarchar(100), [施術3] nvarchar(100),
    [施術4] nvarchar(100), [施術5] nvarchar(100), [施術6] nvarchar(100), [タイム] nvarchar(50), [メモ] nvarchar(max)
)
GO
