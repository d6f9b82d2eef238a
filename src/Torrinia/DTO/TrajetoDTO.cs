namespace Torrinia.DTO
{
    /// <summary>
    /// Minimal coordinate pair for one employee, both values as text.
    /// </summary>
    public class TrajetoDTO
    {
        public int CodFunc { get; set; }

        /// <summary>
        /// Latitude do endereço da Tarefa
        /// </summary>
        public string Latitude { get; set; }

        /// <summary>
        /// Longitude do endereço da Tarefa
        /// </summary>
        public string Longitude { get; set; }
    }
}
