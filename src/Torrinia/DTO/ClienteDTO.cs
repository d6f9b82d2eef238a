/*
 * Carries one client record: identity, contact and address strings, a registration timestamp, an
 * integer active flag, the company code and an optional nested FuncionarioDTO.
 */
using System;

namespace Torrinia.DTO
{
    public class ClienteDTO
    {
        public Int32 CodCli { get; set; }
        public String RazaoCli { get; set; }
        public String NReduzCli { get; set; }
        public String IeCli { get; set; }
        public String CgcCpfCli { get; set; }
        public String Tel1Cli { get; set; }
        public String Cep { get; set; }
        public String LogrEnd { get; set; }
        public String NumEnd { get; set; }
        public DateTime DtHrCadCli { get; set; }
        public String BairroEnd { get; set; }
        public String CidadeEnd { get; set; }
        public String CodUf { get; set; }
        public String ComplEnd { get; set; }
        public Int32 FlagAtivoCli { get; set; }
        public Int32 CodEmpr { get; set; }
        /// <summary>
        /// Coordinates are strings, so any numeric parsing happens outside this class.
        /// </summary>
        public String LatitudeEnd { get; set; }
        public String LongitudeEnd { get; set; }
        /// <summary>
        /// Nothing here creates this object, so it stays null until a caller sets it.
        /// </summary>
        public FuncionarioDTO Funcionario { get; set; }
        public String Email { get; set; }
    }
}
