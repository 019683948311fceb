' The tests share one settings folder and one database server: they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
