' The relay's modules are Friend; its test project (tests/NorriVan.Tests) calls them directly.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("NorriVan.Tests")>
