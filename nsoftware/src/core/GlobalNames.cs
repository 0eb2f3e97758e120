// Other names the files use for one class: each reaches the class it stands for.
global using ibq41n = nsoftware.core.j2cs.ibq41n;
global using JavaString = nsoftware.core.j2cs.ibq41n;
global using J2CSInterop = nsoftware.core.j2cs.ibq41n;
global using StringUtils = nsoftware.core.j2cs.ibq41n;
global using StringUtilities = nsoftware.core.j2cs.ibq41n;
global using PortSockets = nsoftware.core.j2cs.ibq41n;
global using IBQException = nsoftware.core.ibq41ea;
global using EngineException = nsoftware.core.ibq41ea;
global using j2cs = nsoftware.core.j2cs;
