' The tests (tests/Tests.vbproj) reach HAT820's modules (Define_820, ...).
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Tests")>
