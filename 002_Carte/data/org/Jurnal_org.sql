-- Jurnal_org: template copied to Jurnal\<Y>\<M>; used by inpレジ (Form_inp__), 会計/日計/月報 (__.4, __.6, __.8, __.9), Module1.22, Module1.23, ReVisitRate
CREATE TABLE [Tbl1] (
    [番号] int PRIMARY KEY, [日付] datetime, [時刻] nvarchar(20), [顧客番号] int, [氏名] nvarchar(50), [来店回数] int,
    [来店未来店] nvarchar(10), [syutantou] nvarchar(50), [合計金額] int, [syubetu1] nvarchar(50),
    [syubetu2] nvarchar(50), [syubetu3] nvarchar(50), [syubetu4] nvarchar(50), [syubetu5] nvarchar(50),
    [syubetu6] nvarchar(50), [syubetu7] nvarchar(50), [syubetu8] nvarchar(50), [syubetu9] nvarchar(50),
    [syubetu10] nvarchar(50), [syubetu11] nvarchar(50), [syubetu12] nvarchar(50), [syubetu13] nvarchar(50),
    [syubetu14] nvarchar(50), [syubetu15] nvarchar(50), [syubetu16] nvarchar(50), [syubetu17] nvarchar(50),
    [syubetu18] nvarchar(50), [syubetu19] nvarchar(50), [syubetu20] nvarchar(50), [syubetu21] nvarchar(50),
    [syubetu22] nvarchar(50), [syubetu23] nvarchar(50), [syubetu24] nvarchar(50), [syubetu25] nvarchar(50),
    [syubetu26] nvarchar(50), [syubetu27] nvarchar(50), [syubetu28] nvarchar(50), [syubetu29] nvarchar(50),
    [syubetu30] nvarchar(50), [kingaku1] int, [kingaku2] int, [kingaku3] int, [kingaku4] int, [kingaku5] int,
    [kingaku6] int, [kingaku7] int, [kingaku8] int, [kingaku9] int, [kingaku10] int, [kingaku11] int,
    [kingaku12] int, [kingaku13] int, [kingaku14] int, [kingaku15] int, [kingaku16] int, [kingaku17] int,
    [kingaku18] int, [kingaku19] int, [kingaku20] int, [kingaku21] int, [kingaku22] int, [kingaku23] int,
    [kingaku24] int, [kingaku25] int, [kingaku26] int, [kingaku27] int, [kingaku28] int, [kingaku29] int,
    [kingaku30] int, [tantou1] nvarchar(50), [tantou2] nvarchar(50), [tantou3] nvarchar(50),
    [tantou4] nvarchar(50), [tantou5] nvarchar(50), [tantou6] nvarchar(50), [tantou7] nvarchar(50),
    [tantou8] nvarchar(50), [tantou9] nvarchar(50), [tantou10] nvarchar(50), [tantou11] nvarchar(50),
    [tantou12] nvarchar(50), [tantou13] nvarchar(50), [tantou14] nvarchar(50), [tantou15] nvarchar(50),
    [tantou16] nvarchar(50), [tantou17] nvarchar(50), [tantou18] nvarchar(50), [tantou19] nvarchar(50),
    [tantou20] nvarchar(50), [tantou21] nvarchar(50), [tantou22] nvarchar(50), [tantou23] nvarchar(50),
    [tantou24] nvarchar(50), [tantou25] nvarchar(50), [tantou26] nvarchar(50), [tantou27] nvarchar(50),
    [tantou28] nvarchar(50), [tantou29] nvarchar(50), [tantou30] nvarchar(50), [Assist1] nvarchar(50),
    [Assist2] nvarchar(50), [Assist3] nvarchar(50), [Assist4] nvarchar(50), [Assist5] nvarchar(50),
    [Assist6] nvarchar(50), [Assist7] nvarchar(50), [Assist8] nvarchar(50), [Assist9] nvarchar(50),
    [Assist10] nvarchar(50), [Assist11] nvarchar(50), [Assist12] nvarchar(50), [Assist13] nvarchar(50),
    [Assist14] nvarchar(50), [Assist15] nvarchar(50), [Assist16] nvarchar(50), [Assist17] nvarchar(50),
    [Assist18] nvarchar(50), [Assist19] nvarchar(50), [Assist20] nvarchar(50), [Assist21] nvarchar(50),
    [Assist22] nvarchar(50), [Assist23] nvarchar(50), [Assist24] nvarchar(50), [Assist25] nvarchar(50),
    [Assist26] nvarchar(50), [Assist27] nvarchar(50), [Assist28] nvarchar(50), [Assist29] nvarchar(50),
    [Assist30] nvarchar(50)
)
GO
CREATE TABLE [T_繰越] (
    [id] int PRIMARY KEY, [先月繰越] int
)
GO
INSERT INTO [T_繰越] ([id], [先月繰越]) VALUES
    (1, 0)
GO
