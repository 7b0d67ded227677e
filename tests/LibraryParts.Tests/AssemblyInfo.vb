' The conversion libraries share their display settings and the boxes are answered on the test's
' own thread, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
