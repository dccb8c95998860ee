' WinForms wants one STA thread, and the program's default instances are kept per thread.
<Assembly: NUnit.Framework.Apartment(Threading.ApartmentState.STA)>
<Assembly: NUnit.Framework.NonParallelizable>
