' The tests (tests/Tests.vbproj) reach HAT660's modules (Define_660, Common_660, ...).
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Tests")>
