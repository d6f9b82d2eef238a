/*
 * Carries one company record: address and contact strings, integer active and head-office flags, a
 * user count, a registration timestamp, a Double PrecoPadraoKm and nested e-mail settings.
 */
using System;
using Torrinia.DTO;

namespace Torrinia.DTO
{
    public class EmpresaDTO
    {
        public Int32 CodEmpr { get; set; }

        public String CnpjEmpr { get; set; }

        public String RazaoEmpr { get; set; }

        public String NReduzEmpr { get; set; }

        public String Tel1Empr { get; set; }

        public String LogrEndEmpr { get; set; }

        public String NumEndEmpr { get; set; }

        public String ComplEndEmpr { get; set; }

        public String BairroEndEmpr { get; set; }

        public String CidadeEndEmpr { get; set; }

        public String CodUFEmpr { get; set; }

        public String CEPEmpr { get; set; }

        public String EmailEmpr { get; set; }

        public Int32 FlagAtivoEmpr { get; set; }

        public Int32 FlagMatriz { get; set; }

        /// <summary>
        /// Holds another company's code; nothing here ties its value to FlagMatriz.
        /// </summary>
        public Int32 CodEmprMatriz { get; set; }

        public Int32 QtdUsers { get; set; }

        public DateTime DtHrCadEmpr { get; set; }

        public Double PrecoPadraoKm { get; set; }

        /// <summary>
        /// Nested EmailDTO with the SMTP settings, null until a caller assigns one.
        /// </summary>
        public EmailDTO Email { get; set; }
    }
}
