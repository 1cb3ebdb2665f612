' Forms created by tests in parallel crash Mono's WinForms.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
