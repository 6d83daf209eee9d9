-- ReziSyuusi: income/expense lines of the day, rewritten by Module1.23 (収支書込)
CREATE TABLE [Syuusi] (
    [番号] int PRIMARY KEY, [摘要] nvarchar(100), [金額] int, [収支] nvarchar(10)
)
GO
