' The tests in tests/ObviVik.Tests fill the module fields the licence would fill and drive the jobs.
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("ObviVik.Tests")>
