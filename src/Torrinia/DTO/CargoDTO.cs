/*
 * Holds one job-position record as plain settable properties, linked to a company through the
 * integer CodEmpr.
 */
using System;

namespace Torrinia.DTO
{
    public class CargoDTO
    {
        public int CodCargo { get; set; }
        public string NomeCargo { get; set; }
        public DateTime DtHrCadCargo { get; set; }
        public int CargoAtivo { get; set; }
        public int PossuiSupervisor { get; set; }
        public int CodEmpr { get; set; }
    }
}
