-- STOCK: goods; used by 商品 search and stock updates (Module1.2, SrchSQLdata商品 in Module1.24)
CREATE TABLE [Goods] (
    [番号] int PRIMARY KEY, [コード] nvarchar(20), [商品名] nvarchar(100), [売価] int, [原価] int, [在庫数] int, [販売数] int,
    [仕入数] int, [業務使用] int
)
GO
