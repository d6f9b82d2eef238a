namespace DTO
{
    /// <summary>
    /// Task attachment in the plain DTO namespace, not in Torrinia.DTO; it may also refer to a
    /// reimbursement.
    /// </summary>
    public class AnexoTarefaDTO
    {
        public AnexoTarefaDTO()
        { }
        public int CodAnexo { get; set; }

        public int CodTarefa { get; set; }

        public string NomeDocumento { get; set; }

        public string UrlDoc { get; set; }

        /// <summary>
        /// Raw file bytes; may be null when only UrlDoc is used.
        /// </summary>
        public byte[] DocBin { get; set; }

        public int CodReembolso { get; set; }
    }
}
