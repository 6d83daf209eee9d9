-- TantoSyuukei: per-staff monthly totals, rebuilt by 月報 (__.8.vb)
CREATE TABLE [Tot] (
    [ID] int PRIMARY KEY, [担当] nvarchar(50), [項目] nvarchar(50), [合計] int, [d1] int, [d2] int, [d3] int,
    [d4] int, [d5] int, [d6] int, [d7] int, [d8] int, [d9] int, [d10] int, [d11] int, [d12] int, [d13] int,
    [d14] int, [d15] int, [d16] int, [d17] int, [d18] int, [d19] int, [d20] int, [d21] int, [d22] int,
    [d23] int, [d24] int, [d25] int, [d26] int, [d27] int, [d28] int, [d29] int, [d30] int
)
GO
