' The program keeps its state in module globals (VettoreZone, GSave, Mes, ...): tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
