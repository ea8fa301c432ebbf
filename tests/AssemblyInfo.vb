' The parts share the registry, the SQL Express ports and the message boxes, so tests run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
