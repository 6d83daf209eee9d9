-- Candidates: input suggestions, one table per field (name = field name without its trailing digit); used by frm候補, Module1.11-1.14, Inp___.11, inp___.4, inp___.9, frm__, Inp支出
CREATE TABLE [スタイル] (
    [候補] nvarchar(100), [項目] nvarchar(50), [金額] int
)
GO
CREATE TABLE [技術] (
    [候補] nvarchar(100), [項目] nvarchar(50), [金額] int
)
GO
CREATE TABLE [C技術] (
    [候補] nvarchar(100), [項目] nvarchar(50), [金額] int
)
GO
CREATE TABLE [薬液] (
    [候補] nvarchar(100), [項目] nvarchar(50), [金額] int
)
GO
CREATE TABLE [C薬液] (
    [候補] nvarchar(100), [項目] nvarchar(50), [金額] int
)
GO
CREATE TABLE [パート] (
    [候補] nvarchar(100), [項目] nvarchar(50), [金額] int
)
GO
CREATE TABLE [施術] (
    [候補] nvarchar(100), [項目] nvarchar(50), [金額] int
)
GO
CREATE TABLE [タイム] (
    [候補] nvarchar(100), [項目] nvarchar(50), [金額] int
)
GO
CREATE TABLE [メモ] (
    [候補] nvarchar(100), [項目] nvarchar(50), [金額] int
)
GO
CREATE TABLE [Q] (
    [候補] nvarchar(max)
)
GO
CREATE TABLE [A] (
    [候補] nvarchar(max)
)
GO
-- 領収名: grids read SELECT * by index as 領収名, 金額, 増減; 候補 is only named by the edit path (Inp__.3, Module1.14 候補修正)
CREATE TABLE [領収名] (
    [領収名] nvarchar(100), [金額] int, [増減] nvarchar(10), [候補] nvarchar(100)
)
GO
