' The program's modules and default forms are shared by all tests, as in the program itself.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
