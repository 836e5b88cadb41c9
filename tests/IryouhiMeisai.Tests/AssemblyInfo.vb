' The forms and MainWindow's default instance are shared: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
