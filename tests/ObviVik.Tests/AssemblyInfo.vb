Imports Xunit

' The forms, the database and the module fields the jobs share are one per process: tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
