' The model's assembly-level attributes: EF loads the entity classes of this assembly by their
' attributes, and every navigation property needs its relationship here.
<Assembly: EdmSchemaAttribute("f2b1e6a4-3c5d-4e7f-9a81-6b2c0d3e4f51")>
<Assembly: EdmRelationshipAttribute("PLANEAMIENTOModel", "FK_TFig_T_CEstPla", "TFig", RelationshipMultiplicity.ZeroOrOne, GetType(TFig), "T_CEstPla", RelationshipMultiplicity.Many, GetType(T_CEstPla), True)>
<Assembly: EdmRelationshipAttribute("PLANEAMIENTOModel", "FK_T_LEstPla_T_CEstPla", "T_CEstPla", RelationshipMultiplicity.One, GetType(T_CEstPla), "T_LEstPla", RelationshipMultiplicity.Many, GetType(T_LEstPla), True)>
<Assembly: EdmRelationshipAttribute("PLANEAMIENTOModel", "FK_T_LEstPla_T_LEstPla", "T_LEstPla", RelationshipMultiplicity.One, GetType(T_LEstPla), "T_LEstPla1", RelationshipMultiplicity.ZeroOrOne, GetType(T_LEstPla), True)>
<Assembly: EdmRelationshipAttribute("PLANEAMIENTOModel", "FK_T_LOrdMun_T_COrdMun", "T_COrdMun", RelationshipMultiplicity.One, GetType(T_COrdMun), "T_LOrdMun", RelationshipMultiplicity.Many, GetType(T_LOrdMun), True)>
<Assembly: EdmRelationshipAttribute("PLANEAMIENTOModel", "FK_T_LViasPecuarias_T_CViasPecuarias", "T_CViasPecuarias", RelationshipMultiplicity.One, GetType(T_CViasPecuarias), "T_LViasPecuarias", RelationshipMultiplicity.Many, GetType(T_LViasPecuarias), True)>
<Assembly: EdmRelationshipAttribute("PLANEAMIENTOModel", "FK_idUsuarioPAP_usuariospap", "usuariospap", RelationshipMultiplicity.One, GetType(usuariospap), "tokenspap", RelationshipMultiplicity.Many, GetType(tokenspap), True)>
