' The program's forms and its Wasim.mdb are shared, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
