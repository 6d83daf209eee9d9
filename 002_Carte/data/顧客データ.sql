-- 顧客データ: customer records; used by Module1 (search, 顧客データ表示/更新, 来店回数更新), MailModule, DM searches (Module1.24), M_Functions.SeiKana
-- 名前 '' marks a number not used yet: SetnewNum inserts the number alone, and 新規/修正 offers it again.
CREATE TABLE [T_顧客情報] (
    [番号] int PRIMARY KEY, [名前] nvarchar(50) DEFAULT '', [なまえ] nvarchar(50), [郵便番号] nvarchar(20), [住所1] nvarchar(100),
    [住所2] nvarchar(100), [電話1] nvarchar(20), [電話2] nvarchar(20), [電話3] nvarchar(20), [電話4] nvarchar(20),
    [電話5] nvarchar(20), [メール1] nvarchar(100), [メール2] nvarchar(100), [メール3] nvarchar(100),
    [メール4] nvarchar(100), [メール5] nvarchar(100), [誕生日元号] nvarchar(10), [誕生年] int, [誕生月] int, [誕生日] int,
    [初回来店日] datetime, [前回来店日] datetime, [前回来店日day] int, [ポイント] int, [来店回数] int, [DM発行] bit
)
GO
-- Customer 1 is the chart shown at startup (カルテ表示), before any customer is entered.
INSERT INTO [T_顧客情報] VALUES (1, '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', 0, 0, 0, NULL, NULL, 0, 0, 0, 0)
GO
