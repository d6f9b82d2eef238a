/*
 * Carries one profile record: code, name, integer active flag and registration timestamp.
 */
using System;

namespace Torrinia.DTO
{
    public class PerfilDTO
    {
        public int CodPerfil { get; set; }

        public string NomPerfil { get; set; }

        public int FlagAtivoPerfil { get; set; }

        public DateTime DtHrCadPerfil { get; set; }
    }
}
