-- Reserv_org: template copied to Reserv\<Y>\<M-D>; used by 予約表 (___.3, ___.4, ___.5, ___.7, Form___) and Module1.27 (Gen_RsvTime)
CREATE TABLE [T_Yoyaku] (
    [ID] int PRIMARY KEY, [時間割] time, [顧客名1] nvarchar(100), [オーダー1] nvarchar(100), [顧客名2] nvarchar(100),
    [オーダー2] nvarchar(100), [顧客名3] nvarchar(100), [オーダー3] nvarchar(100), [顧客名4] nvarchar(100),
    [オーダー4] nvarchar(100), [顧客名5] nvarchar(100), [オーダー5] nvarchar(100), [顧客名6] nvarchar(100),
    [オーダー6] nvarchar(100), [顧客名7] nvarchar(100), [オーダー7] nvarchar(100), [顧客名8] nvarchar(100),
    [オーダー8] nvarchar(100), [顧客名9] nvarchar(100), [オーダー9] nvarchar(100), [顧客名10] nvarchar(100),
    [オーダー10] nvarchar(100), [顧客名11] nvarchar(100), [オーダー11] nvarchar(100), [顧客名12] nvarchar(100),
    [オーダー12] nvarchar(100), [顧客名13] nvarchar(100), [オーダー13] nvarchar(100), [顧客名14] nvarchar(100),
    [オーダー14] nvarchar(100), [顧客名15] nvarchar(100), [オーダー15] nvarchar(100), [顧客名16] nvarchar(100),
    [オーダー16] nvarchar(100), [顧客名17] nvarchar(100), [オーダー17] nvarchar(100), [顧客名18] nvarchar(100),
    [オーダー18] nvarchar(100), [顧客名19] nvarchar(100), [オーダー19] nvarchar(100), [顧客名20] nvarchar(100),
    [オーダー20] nvarchar(100), [顧客名21] nvarchar(100), [オーダー21] nvarchar(100), [顧客名22] nvarchar(100),
    [オーダー22] nvarchar(100), [顧客名23] nvarchar(100), [オーダー23] nvarchar(100), [顧客名24] nvarchar(100),
    [オーダー24] nvarchar(100), [顧客名25] nvarchar(100), [オーダー25] nvarchar(100), [顧客名26] nvarchar(100),
    [オーダー26] nvarchar(100), [顧客名27] nvarchar(100), [オーダー27] nvarchar(100), [顧客名28] nvarchar(100),
    [オーダー28] nvarchar(100), [顧客名29] nvarchar(100), [オーダー29] nvarchar(100), [顧客名30] nvarchar(100),
    [オーダー30] nvarchar(100)
)
GO
CREATE TABLE [Teikyuu] (
    [Id] int PRIMARY KEY, [Yasumi] int
)
GO
INSERT INTO [Teikyuu] ([Id], [Yasumi]) VALUES
    (1, 0)
GO
