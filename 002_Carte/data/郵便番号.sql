-- 郵便番号: zip dictionary; filled by カルテ 郵便番号辞書 import (___.9.vb), read by 郵便番号検索/表示 (Module1.2, Module1.3)
CREATE TABLE [T_Zip] (
    [番号] nvarchar(10), [県] nvarchar(10), [市] nvarchar(50), [町] nvarchar(100)
)
GO
