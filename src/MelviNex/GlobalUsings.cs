// The VB part's forms and controls, under the names the C# part uses.
global using Escanear = Delegacionesv2.Escanear;
global using Visor = Delegacionesv2.Visor;
