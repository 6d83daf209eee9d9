-- Cloak: cloakroom items per customer; used by Module1.14 (クローク表示/保存)
CREATE TABLE [Tbl1] (
    [番号] int PRIMARY KEY, [荷物1] nvarchar(50), [荷物2] nvarchar(50), [服1] nvarchar(50), [服2] nvarchar(50),
    [小物1] nvarchar(50), [小物2] nvarchar(50)
)
GO
