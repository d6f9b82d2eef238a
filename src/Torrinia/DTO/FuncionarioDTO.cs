/*
 * Carries one employee record that nests a CargoDTO and a UsuarioDTO, with a gestor code, an
 * integer active flag and the company code.
 */
using System;
using Torrinia.DataBase.DTO;

namespace Torrinia.DTO
{
    public class FuncionarioDTO
    {
        public int CodFunc { get; set; }
        
        public string NomeFunc { get; set; }
        
        public string DDITel1Func { get; set; }
        
        public string Tel1Func { get; set; }
        
        public string CpfFunc { get; set; }
        
        public CargoDTO Cargo { get; set; }

        /// <summary>
        /// A plain int code rather than a nested object, so it reads 0 when unset.
        /// </summary>
        public int CodGestorFunc { get; set; }
        
        public int FlagAtivoFunc { get; set; }

        public UsuarioDTO Usuario { get; set; }

        public DateTime DtHrCadFunc { get; set; }

        public int CodEmpr { get; set; }
    }
}
