using System;
namespace Torrinia.DTO
{
    /// <summary>
    /// Tipos de cliente que guardará as informações
    /// </summary>
    public class TipoClienteDTO
    {
        /// <summary>
        /// Client category defined for each company.
        /// </summary>
        public Int32 CodTipoCliente { get; set; }

        public String NomeTipoCliente { get; set; }

        public Int32 FlagAtivoTipoCliente { get; set; }

        public DateTime DtHrCadTipoCliente { get; set; }

        public Int32 CodEmpr { get; set; }
    }
}
