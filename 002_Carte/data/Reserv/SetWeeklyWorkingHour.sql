-- Reserv\SetWeeklyWorkingHour: opening hours per weekday (1 = Sunday .. 7 = Saturday); read by Module1.5 (ReadReservData), written by Module1.15
CREATE TABLE [SetTime] (
    [weekNum] int PRIMARY KEY, [Yasumi] bit, [OpenZi] int, [OpenFun] int, [CloseZi] int, [CloseFun] int,
    [SaisyuuZi] int, [SaisyuuFun] int, [Span] int
)
GO
INSERT INTO [SetTime] ([weekNum], [Yasumi], [OpenZi], [OpenFun], [CloseZi], [CloseFun], [SaisyuuZi], [SaisyuuFun], [Span]) VALUES
    (1, 0, 10, 0, 19, 0, 18, 0, 30),
    (2, 0, 10, 0, 19, 0, 18, 0, 30),
    (3, 0, 10, 0, 19, 0, 18, 0, 30),
    (4, 0, 10, 0, 19, 0, 18, 0, 30),
    (5, 0, 10, 0, 19, 0, 18, 0, 30),
    (6, 0, 10, 0, 19, 0, 18, 0, 30),
    (7, 0, 10, 0, 19, 0, 18, 0, 30)
GO
