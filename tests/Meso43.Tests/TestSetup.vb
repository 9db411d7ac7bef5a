' The tests share the program's global settings and forms, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
