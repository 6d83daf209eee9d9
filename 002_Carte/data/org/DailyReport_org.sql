-- DailyReport_org: template copied to Denomi\<Y>\<M>; used by inp金種 (inp__.2)
CREATE TABLE [Denomi] (
    [日付] int PRIMARY KEY, [先月] int, [翌月] int, [売上] int, [収入] int, [支出] int, [総計] int, [start1] int,
    [start2] int, [start3] int, [start4] int, [start5] int, [start6] int, [start7] int, [start8] int,
    [start9] int, [start10] int, [final1] int, [final2] int, [final3] int, [final4] int, [final5] int,
    [final6] int, [final7] int, [final8] int, [final9] int, [final10] int, [genkin1] int, [genkin2] int,
    [genkin3] int, [genkin4] int, [genkin5] int, [genkin6] int, [genkin7] int, [genkin8] int, [genkin9] int,
    [genkin10] int, [初期合計金額] int, [締め合計金額] int, [現金有高] int, [ReziSagaku] int, [GenkinSagaku] int
)
GO
