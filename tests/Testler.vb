' The tests share the forms' default instances and their database: one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
