' The instrument stand-in and the program's module state are shared by the whole process.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
