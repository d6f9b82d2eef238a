/*
 * Holds one client-type entry as plain data. Properties store and return private fields unchanged,
 * and FlagAtivoTipoCliente is an int, so any integer is accepted.
 */
using System;

/// <summary>
/// Classe que representa um TipoCliente
/// </summary>
namespace DTO.TORRINIA
{
    public class TipoClienteDTO
    {
        private int _CodTipoCliente;
        private string _NomeTipoCliente;
        private int _FlagAtivoTipoCliente;
        private DateTime _DtHrCadTipoCliente;
        /// <summary>
        /// CodEmpr carries an integer code that also appears on the other DTOs here; this class
        /// does not check it.
        /// </summary>
        private int _CodEmpr;

        public int CodTipoCliente { get => _CodTipoCliente; set => _CodTipoCliente = value; }
        public string NomeTipoCliente { get => _NomeTipoCliente; set => _NomeTipoCliente = value; }
        public int FlagAtivoTipoCliente { get => _FlagAtivoTipoCliente; set => _FlagAtivoTipoCliente = value; }
        public DateTime DtHrCadTipoCliente { get => _DtHrCadTipoCliente; set => _DtHrCadTipoCliente = value; }
        public int CodEmpr { get => _CodEmpr; set => _CodEmpr = value; }

    }
}
