' The tests share one default Main window and one user.config (My.Settings.Save), so they run one
' after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
