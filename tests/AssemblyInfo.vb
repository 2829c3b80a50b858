' The tests share the program's global modules (OPENSAVE ...), so they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
