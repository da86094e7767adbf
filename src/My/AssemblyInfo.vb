Imports System.Runtime.InteropServices

<Assembly: ComVisible(False)>

'MyApplication_Startup passes this value to the protect-key form.
<Assembly: Guid("5d0c8f3e-2a41-4b7c-9e63-1f2a7b4c8d90")>
