Imports Carte

' The forms and modules keep their state in shared fields, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module TestData
    ' Points the program at the data folder that tests/run made (CARTE_TEST_APPDIR), as its start
    ' does from the AppDir setting.
    Sub Use()
        Global.Carte.My.MySettings.Default.AppDir = Environment.GetEnvironmentVariable("CARTE_TEST_APPDIR")
        M_設定.SQL_FN_Dir = "Data Source=" & M_設定.SQLName & ";AttachDbFilename=" & Global.Carte.My.MySettings.Default.AppDir & "\"
        Module1.SetDataDir()
    End Sub
End Module
