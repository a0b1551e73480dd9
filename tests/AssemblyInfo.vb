' Windows Forms tests share one message loop per thread: run them one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
