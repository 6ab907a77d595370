' WinForms screens share one UI state: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
