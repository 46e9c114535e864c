' The tests share one UI thread and the PSU_VISA_BUS setting, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
