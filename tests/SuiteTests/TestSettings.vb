' The program keeps its session in shared state (common.g, common.Current_Pipeline), as one desktop program does:
' the test classes run one after another.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
