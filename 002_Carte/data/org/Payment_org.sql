-- Payment_org: template copied to Payment\<Y>\<M>; used by Inp支出 (Inp__.3), Module1.23 (日計計算), Module1.24 (SrchSQLdata収支), Module1.25 (収支表示)
CREATE TABLE [T_Payment] (
    [番号] int PRIMARY KEY, [日付] datetime, [摘要] nvarchar(100), [増減] nvarchar(10), [金額] int
)
GO
