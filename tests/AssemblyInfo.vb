' The tests share the program's global modules (OPENSAVE ...) and its forms, so they run one at a
' time, all on one thread: default form instances and WinForms windows belong to the thread that
' made them.
<Assembly: Xunit.CollectionBehavior(Xunit.CollectionBehavior.CollectionPerAssembly, MaxParallelThreads:=1)>
