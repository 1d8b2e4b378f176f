' AlgCls.allSettings and the UI culture are process-wide: the tests run one after another.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
