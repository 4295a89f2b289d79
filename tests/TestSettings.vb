' The tests share the programs' folders and settings, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
