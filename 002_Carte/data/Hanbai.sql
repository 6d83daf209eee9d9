-- Hanbai: goods sold per customer; used by Module1.9 (商品販売データ表示/更新)
CREATE TABLE [T_Syou_Hanbai] (
    [番号] int PRIMARY KEY, [日付1] nvarchar(20), [日付2] nvarchar(20), [日付3] nvarchar(20), [日付4] nvarchar(20),
    [日付5] nvarchar(20), [日付6] nvarchar(20), [日付7] nvarchar(20), [日付8] nvarchar(20), [日付9] nvarchar(20),
    [日付10] nvarchar(20), [日付11] nvarchar(20), [日付12] nvarchar(20), [日付13] nvarchar(20), [日付14] nvarchar(20),
    [日付15] nvarchar(20), [日付16] nvarchar(20), [日付17] nvarchar(20), [日付18] nvarchar(20), [日付19] nvarchar(20),
    [日付20] nvarchar(20), [商品名1] nvarchar(100), [商品名2] nvarchar(100), [商品名3] nvarchar(100),
    [商品名4] nvarchar(100), [商品名5] nvarchar(100), [商品名6] nvarchar(100), [商品名7] nvarchar(100),
    [商品名8] nvarchar(100), [商品名9] nvarchar(100), [商品名10] nvarchar(100), [商品名11] nvarchar(100),
    [商品名12] nvarchar(100), [商品名13] nvarchar(100), [商品名14] nvarchar(100), [商品名15] nvarchar(100),
    [商品名16] nvarchar(100), [商品名17] nvarchar(100), [商品名18] nvarchar(100), [商品名19] nvarchar(100),
    [商品名20] nvarchar(100)
)
GO
