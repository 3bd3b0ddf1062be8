' The tests in tests/ObviVik.Tests (and MeltaNo's SAT round trip in tests/MeltaNo.Tests) fill the module fields the licence would fill and drive the jobs.
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("ObviVik.Tests")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("MeltaNo.Tests")>
