<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
